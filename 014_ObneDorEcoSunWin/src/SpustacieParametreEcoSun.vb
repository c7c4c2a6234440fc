' Turns one startup command-line switch into an unattended job: it logs into a named data
' environment and then hands a short service code, plus any extra arguments, to RunService.
' SpustParametre matches the switch held in the shared spustanciParam field and calls one handler.
' Most handlers set the shared login name, sometimes take and clear the shared file argument, call
' PripravProstredie, and call MainServises only if login succeeded. PripravProstredie builds the
' auto-start request, lets SpravaDatovehoProstredia log in, checks the result, sets the data layer
' and current user, and then initializes application data unless told not to. The window
' application is built lazily on first use, shared by every handler, and released by Dispose.
' Option Compare Text makes every string comparison here case-insensitive, including the Select
' Case on the switch.
Option Compare Text

Imports System.IO
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Keeps the window application built for command-line runs, together with the application type,
''' main application and services it needs, and releases that application when disposed.
''' </summary>
Public Class SpustacieParametreEcoSun
    Inherits SpustacieParametreFw
    Implements IDisposable

    ''' <summary>
    ''' Stays Nothing until oAppWin is first read; Dispose uses this to tell whether anything was
    ''' built.
    ''' </summary>
    Private _oAppWin As AplikaciaWinEcoSun
    ''' <summary>
    ''' Shadows hides the base member of the same name, so code that holds this object through a
    ''' base-class reference reaches the base property, not this one.
    ''' </summary>
    Public Shadows ReadOnly Property oAppWin As AplikaciaWinEcoSun
        Get
            ' Builds the application on first read only; later reads return the same instance, so
            ' every handler and PripravProstredie work on one shared AplikaciaData.
            If _oAppWin Is Nothing Then
                ' The data object is built first because the window application wraps it; it takes
                ' the application type passed to the constructor.
                Dim AppData = New AplikaciaDataEcosun(TypAplikacie, New SpolocneAppDataEcoSun)
                _oAppWin = New AplikaciaWinEcoSun(AppData, New SpolocneAppWinEcoSun, ecoSunServices)
                ' Links the new application to the main application passed to the constructor.
                _oAppWin.oAplikaciaMain = Me.AplikaciaMain
            End If

            Return _oAppWin
        End Get
    End Property

    Dim TypAplikacie As eAplikaciaTyp
    ''' <summary>
    ''' Set to True only by the interactive-start handlers (-SILENT:, -RUN:, -ZAL:, -ZASTUP: and
    ''' -D:) after a successful login; every other path leaves it False.
    ''' </summary>
    Public MozemSpustiApp As Boolean = False
    Dim AplikaciaMain As AplikaciaMain
    Dim ecoSunServices As IEcoSunServices

    ''' <summary>
    ''' Only stores the arguments; no application is built until oAppWin is first read.
    ''' </summary>
    Sub New(ByVal typapp As ObneDor.Fw.Base.eAplikaciaTyp, ByVal lAplikaciaMain As AplikaciaMain, ByVal aEcoSunServices As IEcoSunServices)
        TypAplikacie = typapp
        AplikaciaMain = lAplikaciaMain
        ecoSunServices = aEcoSunServices
    End Sub

    ''' <summary>
    ''' Načítá tzv Parametre pri spustení programu
    ''' -SILENT paremeter umoznuje aby aplikácie bežali bez rozhrania
    ''' Napr  -SILENT:POHODA2SQL.ini
    ''' -RUN spustí sa predvolený profil a hned importuje 
    ''' --------------------------------------------------------------------------------------------------------------
    ''' </summary>
    Public Function SpustParametre() As Boolean
        ' Result is True when the chosen handler returns True, and False for an empty switch, an
        ' unknown switch, or a handler that returns False.
        Dim Vysledok As Boolean = False

        ' An empty or Nothing switch returns False without writing to the log.
        If Not String.IsNullOrEmpty(spustanciParam) Then
            LogPrikazovehoRiadka.Info("Začiatok obsluhy prepínača.")
            ' ------------------------------------------------------------------
            '   Spusti program a profil podla Ini
            ' ------------------------------------------------------------------
            Select Case spustanciParam
                ' Each case compares the whole switch text, ignoring letter case under Option
                ' Compare Text, so "-silent:" also matches; a switch with extra text after it
                ' falls to Case Else.
                Case "-SILENT:"
                    ' -SILENT: and -RUN: differ only in the first argument, which controls whether
                    ' silent mode is turned on.
                    Vysledok = SpustParam_rSilent(False, False)
                Case "-RUN:"
                    Vysledok = SpustParam_rSilent(True, False)
                Case "-ZASTUP:"
                    Vysledok = SpustParam_rZastup()
                Case "-ZAL:"
                    ' -ZAL: logs in with the system account and also runs the "ZAL" service.
                    Vysledok = SpustParam_rSilent(True, True)
                Case "-rPOHLVFP"
                    Vysledok = SpustParam_rP()
                Case "-rFENREVEL2CRM"
                    Vysledok = SpustParam_rFENREVEL2CRM()
                Case "-INI"
                    Vysledok = SpustParam_rXMLIniParam()
                Case "-rSGE"
                    Vysledok = SpustParam_rSGIE("E")
                Case "-rSGI"
                    Vysledok = SpustParam_rSGIE("I")
                Case "-rM"
                    Vysledok = SpustParam_reMa()
                ' Help logs the call, shows the InfoParam text and counts as handled.
                Case "-?EN", "-HELP"
                    LogPrikazovehoRiadka.SpustenaMetoda(NameOf(Info), NameOf(Info.Oznam))
                    Info.Oznam(InfoParam)
                    Vysledok = True
                Case "-rCCD"
                    Vysledok = SpustParam_rCCSumar("D")
                Case "-rCCM"
                    Vysledok = SpustParam_rCCSumar("M")
                Case "-rRALRAREX"
                    Vysledok = SpustParam_rRALRAREX()
                Case "-rNOTIFCPA"
                    Vysledok = SpustParam_runObvoFenCP()
                Case "-rTRZBA24"
                    Vysledok = SpustParam_runTrzba24()
                Case "-rGLS"
                    Vysledok = SpustParam_runGLS()
                Case "-rSOFTIP"
                    Vysledok = SpustParam_runAldeRixImportSoftip("SOFTIP")
                Case "-rSFTMSSQL"
                    Vysledok = SpustParam_runAldeRixImportSoftip("SOFTIPMSSQL")
                Case "-rDOBROTAIN"
                    Vysledok = SpustParam_runDOBROTAIN()
                Case "-rDOBROTAOUT"
                    Vysledok = SpustParam_runDOBROTAOUT()
                Case "-RILSY"
                    Vysledok = SpustParam_runALNOVEL()
                Case "-rPREPSKL"
                    Vysledok = SpustParam_runPREPSKL()
                Case "-rPREPOBRATUAZLAVY"
                    Vysledok = SpustParam_runPrepObratZlavy()
                Case "-rABSECENY2"
                    Vysledok = SpustParam_runAbseCeny2()
                ' Both variants reach one handler, which drops the leading "-r"; the service
                ' therefore gets "PodpisAPosliFA" or "TestPodpisAPosliFA".
                Case "-rPodpisAPosliFA", "-rTestPodpisAPosliFA"
                    Vysledok = SpustParam_runPodpisAPosliFA(spustanciParam)
                Case "-rHromadnePosielanieFA"
                    Vysledok = SpustParam_runHromadnePosielanieFA()
                Case "-rOdoslatStavyObjNaClickEshop"
                    Vysledok = SpustParam_runOdoslatStavyObjNaClickEshop()
                Case "-rAKTSTAVOVBALIKOV"
                    Vysledok = SpustParam_runAktStavovBalikov()
                Case "-rGENEROVANIEPREVODIEK"
                    Vysledok = SpustParam_runGenerovaniePrevodiek()
                Case "-rNOTIFMD"
                    Vysledok = SpustParam_runNotifikacieMelreZo()
                Case "-rNOTIFKAR"
                    Vysledok = SpustParam_runNotifikacieQuavazo()
                Case "-rHROMADNEMAILY"
                    Vysledok = SpustParam_runHromadneOdosielanieMailov()
                Case "-D:"
                    Vysledok = SpustParam_runEcoSunD()
                ' Each BOXES variant passes True, which selects the service code ending in
                ' "BOXES".
                Case "-BJSCANBOXES"
                    Vysledok = SpustParam_runSkenovenieVeldeTro(True)
                Case "-BJSCAN"
                    Vysledok = SpustParam_runSkenovenieVeldeTro()
                Case "-BJPREHSTROJBOXES"
                    Vysledok = SpustParam_runPrehladStrojVeldeTro(True)
                Case "-BJPREHSTROJ"
                    Vysledok = SpustParam_runPrehladStrojVeldeTro()
                Case "-BJPREHODDBOXES"
                    Vysledok = SpustParam_runPrehladOddelenieVeldeTro(True)
                Case "-BJPREHODD"
                    Vysledok = SpustParam_runPrehladOddelenieVeldeTro()
                Case "-DALLEVIOSKSYNCHRONIZACIA"
                    Vysledok = SpustParam_runDallevioSkSynchronizacia()
                ' These handlers get the full process argument array; element 0 is the program
                ' path, so they read their own values from index 2 onward.
                Case "-ABI"
                    Vysledok = SpustParam_runAktualizaciaBI(Environment.GetCommandLineArgs())
                Case "-EUBI"
                    Vysledok = SpustParam_runExportAUlozenieBI(Environment.GetCommandLineArgs())
                Case "-APITBvypis"
                    Vysledok = SpustParam_runAPITBVypis(Environment.GetCommandLineArgs())

                ' runBasic drops the first two characters, so "-rImportEdiObj" becomes service
                ' code "ImportEdiObj".
                Case "-rImportEdiObj"
                    Vysledok = SpustParam_runBasic(spustanciParam)
                Case "-rImportMrpObjV"
                    Vysledok = SpustParam_runBasic(spustanciParam)
                Case "-rExportObrarelObjV"
                    Vysledok = SpustParam_runBasic(spustanciParam)
                Case "-rZAKKARNAR"
                    Vysledok = SpustParam_runZakaznickeKartyNarodeniny(Environment.GetCommandLineArgs())
                Case "-rImportBASEObjD"
                    Vysledok = SpustParam_runObjednavkyBase(Environment.GetCommandLineArgs())
                Case "-rRemoteSyncKartyUplne"
                    Vysledok = SpustParam_runBasic(spustanciParam)
                Case "-rRemoteSyncKartyRychle"
                    Vysledok = SpustParam_runBasic(spustanciParam)
                ' The True argument makes the run dialog-free and sets exit code 3 when login
                ' fails.
                Case "-rPosliMiMailAkMamPrijateEFaktury"
                    Vysledok = SpustParam_runBasic(spustanciParam, True)
                Case "-rSpustiPrijatieEFaktur"
                    Vysledok = SpustParam_runBasic(spustanciParam, True)
                Case "-rImportujEFakturyDoFaDoslych"
                    Vysledok = SpustParam_runBasic(spustanciParam, True)
                Case "-rSpustiPrijatieAImportEFakturDoFaDoslych"
                    Vysledok = SpustParam_runBasic(spustanciParam, True)
                Case "-rSpustiOdosielanieEFaktur"
                    Vysledok = SpustParam_runBasic(spustanciParam, True)
                ' An unknown switch is logged, the background-process flag is cleared and False is
                ' returned.
                Case Else
                    LogPrikazovehoRiadka.Chyba("Pre rozpoznaný prepínač sa nenašla obsluha v aplikácii.")
                    Systemove.IsBackgroundProcess = False
                    Vysledok = False
            End Select
        Else
            Vysledok = False
        End If

        Return Vysledok
    End Function

    ''' <summary>
    ''' Follows the common handler pattern: log in as the system account, run one service code
    ''' through MainServises, and return True whether or not the login succeeded, so the dispatcher
    ''' always counts the switch as handled.
    ''' </summary>
    Public Function SpustParam_runDOBROTAOUT() As Boolean
        Dim lHesloPrihlasenia As String = String.Empty

        ' volaneMeno is a shared field, so this name stays set after the call returns.
        volaneMeno = "Systém"
        lHesloPrihlasenia = "system"

        If PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia) Then
            ' MainServises gets a one-element array that holds only the service code.
            Dim AppParams As String() = New String() {"DOBROTAOUT"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
            Return True
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Same pattern as the handler above, with service code "DOBROTAIN".
    ''' </summary>
    Public Function SpustParam_runDOBROTAIN() As Boolean
        Dim lHesloPrihlasenia As String = String.Empty

        volaneMeno = "Systém"
        lHesloPrihlasenia = "system"

        If PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia) Then
            Dim AppParams As String() = New String() {"DOBROTAIN"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
            Return True
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' The switch is "-RILSY", but the service code sent is "ILSY".
    ''' </summary>
    Public Function SpustParam_runALNOVEL() As Boolean
        Dim lHesloPrihlasenia As String = String.Empty

        volaneMeno = "Systém"
        lHesloPrihlasenia = "system"

        If PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia) Then
            Dim AppParams As String() = New String() {"ILSY"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
            Return True
        Else
            Return True
        End If
    End Function

    Public Function SpustParam_runMILSYold() As Boolean
        volaneMeno = "Systém"
        Dim AppParams As String() = New String() {"rALNOVEL", volanySubor}
        volanySubor = String.Empty

        If PripravProstredie(oAppWin, "Systém", "system") Then
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Same pattern, with service code "PREPOBRATUAZLAVY".
    ''' </summary>
    Public Function SpustParam_runPrepObratZlavy() As Boolean
        Dim lHesloPrihlasenia As String = String.Empty

        volaneMeno = "Systém"
        lHesloPrihlasenia = "system"

        If PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia) Then
            Dim AppParams As String() = New String() {"PREPOBRATUAZLAVY"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
            Return True
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same pattern, with service code "PREPSKL".
    ''' </summary>
    Public Function SpustParam_runPREPSKL() As Boolean
        Dim lHesloPrihlasenia As String = String.Empty

        volaneMeno = "Systém"
        lHesloPrihlasenia = "system"

        If PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia) Then
            Dim AppParams As String() = New String() {"PREPSKL"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
            Return True
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' pSposob is used as the service code as given: "SOFTIP" for -rSOFTIP and "SOFTIPMSSQL" for
    ''' -rSFTMSSQL.
    ''' </summary>
    Public Function SpustParam_runAldeRixImportSoftip(pSposob As String) As Boolean
        Dim lHesloPrihlasenia As String = String.Empty

        volaneMeno = "Systém"
        lHesloPrihlasenia = "system"

        If PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia) Then
            Dim AppParams As String() = {pSposob}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
            Return True
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same pattern, with service code "GLS".
    ''' </summary>
    Public Function SpustParam_runGLS() As Boolean
        Dim lHesloPrihlasenia As String = String.Empty

        volaneMeno = "Systém"
        lHesloPrihlasenia = "system"

        If PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia) Then
            Dim AppParams As String() = New String() {"GLS"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
            Return True
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same pattern, with service code "Trzba24".
    ''' </summary>
    Public Function SpustParam_runTrzba24() As Boolean
        Dim lHesloPrihlasenia As String = String.Empty

        volaneMeno = "Systém"
        lHesloPrihlasenia = "system"

        If PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia) Then
            Dim AppParams As String() = New String() {"Trzba24"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
            Return True
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same pattern, with service code "ObvoFenCP".
    ''' </summary>
    Public Function SpustParam_runObvoFenCP() As Boolean
        Dim lHesloPrihlasenia As String = String.Empty

        volaneMeno = "Systém"
        lHesloPrihlasenia = "system"

        If PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia) Then
            Dim AppParams As String() = New String() {"ObvoFenCP"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
            Return True
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' SpustParam_rSilent 
    ''' </summary>
    ''' <returns></returns>
    Public Function SpustParam_rSilent(ByVal nosielnt As Boolean, ByVal zaloha As Boolean) As Boolean
        ' nosielnt is True for -RUN: and -ZAL:, and zaloha is True only for -ZAL:.
        Dim lHesloPrihlasenia As String = String.Empty

        '   Vyplní heslo pre prihlásenie
        If zaloha Then
            volaneMeno = "Systém"
            lHesloPrihlasenia = "system"
        Else
            ' This reads oAppWin, so the window application is built here if it does not exist
            ' yet.
            lHesloPrihlasenia = parGlobalne.AutoStartHesloReg(oAppWin.AplikaciaData, False, Nothing)
        End If

        ' Records the logged-in environment and skips data initialization (nerobInitData True),
        ' leaving that to whatever starts the application afterwards.
        If SpustacieParametreEcoSun.PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia, True, , True) Then
            MozemSpustiApp = True

            ' Only -SILENT: sets StartInSilentMode; -RUN: and -ZAL: leave the flag as it was.
            If Not nosielnt Then
                oAppWin.SpolocneAppWin.StartInSilentMode = True
            End If
            ' The backup flag is stored on the shared window state on every successful path.
            oAppWin.SpolocneAppWin.StartZalMode = zaloha

            ' Only -ZAL: runs a service here and returns True; -SILENT: and -RUN: return False and
            ' report through MozemSpustiApp instead.
            If zaloha Then
                Dim AppParams As String() = New String() {"ZAL"}
                Dim APS = New RunService
                APS.MainServises(AppParams, oAppWin.AplikaciaData)
                Return True
            End If

            Return False
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Logs in as volaneMeno with a password made from the decimal text of the hash code of the
    ''' upper-cased name, records the environment, skips data initialization, sets MozemSpustiApp on
    ''' success, and returns False in both cases.
    ''' </summary>
    Public Function SpustParam_rZastup() As Boolean

        If PripravProstredie(oAppWin, volaneMeno, volaneMeno.ToUpper.GetHashCode.ToString, True, , True) Then
            MozemSpustiApp = True
        Else
            Return False
        End If

        Return False
    End Function

    ''' <summary>
    ''' EcoSun 1C -rM
    ''' </summary>
    ''' <returns></returns>
    Private Function SpustParam_reMa() As Boolean
        ' Logs in as the system account and runs service code "MP"; returns True either way.
        If PripravProstredie(oAppWin, "Systém", "system") Then
            Dim AppParams As String() = New String() {"MP"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
            Return True
        End If

        Return True
    End Function

    Private Function SpustParam_rFENREVEL2CRM() As Boolean
        '-rFENREVEL2CRM
        If PripravProstredie(oAppWin, "Systém", "system") Then
            ' The shared file argument goes out as the second element and is cleared only after a
            ' successful login, so a failed login leaves it set.
            Dim AppParams As String() = New String() {"FENREVEL2CRM", volanySubor}
            volanySubor = String.Empty
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If

        Return True
    End Function

    ''' <summary>
    ''' NacitanieIniBase both reads the profile and logs in; on success it replaces lSubor with the
    ''' full path of the profile file.
    ''' </summary>
    Private Function SpustParam_rXMLIniParam() As Boolean
        Dim lSubor As String = volanySubor
        Dim typp As String = NacitanieIniBase(lSubor)

        ' An empty type means the profile was missing, or the login failed, or the profile had no
        ' type; the method still returns True, so the switch counts as handled.
        If typp <> String.Empty Then
            ' Unlike the other handlers, this array goes to RunINI with the application data as
            ' the first argument; it holds the marker "INI", the profile type and the profile
            ' path.
            Dim AppParams As String() = New String() {"INI", typp, lSubor}
            volanySubor = String.Empty
            Dim APS = New RunService
            APS.RunINI(oAppWin.AplikaciaData, AppParams)
            Return True
        End If

        Return True
    End Function

    ''' <summary>
    ''' coRob is appended to "SG", so -rSGE sends "SGE" and -rSGI sends "SGI".
    ''' </summary>
    Private Function SpustParam_rSGIE(ByVal coRob As String) As Boolean


        If PripravProstredie(oAppWin, "Systém", "system") Then
            Dim AppParams As String() = New String() {"SG" & coRob}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Logs in as the system account and runs service code "P1"; returns True either way.
    ''' </summary>
    Private Function SpustParam_rP() As Boolean
        If PripravProstredie(oAppWin, "Systém", "system") Then
            Dim AppParams As String() = New String() {"P1"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If

        Return True
    End Function

    ''' <summary>
    ''' coRob "D" or "M" gives service code "CCD" or "CCM".
    ''' </summary>
    Private Function SpustParam_rCCSumar(ByVal coRob As String) As Boolean
        If PripravProstredie(oAppWin, "Systém", "system") Then
            Dim AppParams As String() = New String() {"CC" & coRob}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same pattern, with service code "RALRAREX".
    ''' </summary>
    Private Function SpustParam_rRALRAREX() As Boolean
        If PripravProstredie(oAppWin, "Systém", "system") Then
            Dim AppParams As String() = New String() {"RALRAREX"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same pattern, with service code "ABSECENY2".
    ''' </summary>
    Public Function SpustParam_runAbseCeny2() As Boolean
        Dim lHesloPrihlasenia As String = String.Empty

        volaneMeno = "Systém"
        lHesloPrihlasenia = "system"

        If PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia) Then
            Dim AppParams As String() = New String() {"ABSECENY2"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
            Return True
        Else
            Return True
        End If
    End Function

    Public Function SpustParam_runPodpisAPosliFA(ByVal param As String) As Boolean
        Dim lHesloPrihlasenia As String = String.Empty

        ' Credentials come from the shared pouzivatel_m and pouzivatel_h fields, not from the
        ' system account.
        volaneMeno = pouzivatel_m
        lHesloPrihlasenia = pouzivatel_h

        If PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia) Then
            ' Substring(2) drops "-r" from the switch passed in, so the service code follows the
            ' variant chosen.
            Dim AppParams As String() = New String() {param.Substring(2)}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
            Return True
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' This handler and the six after it follow one pattern: system account from locals, one fixed
    ''' service code, True returned whatever the login result.
    ''' </summary>
    Public Function SpustParam_runAktStavovBalikov() As Boolean
        Dim sUzivatel As String = "Systém"
        Dim sHeslo As String = "system"


        volaneMeno = sUzivatel

        If PripravProstredie(oAppWin, volaneMeno, sHeslo) Then
            Dim AppParams As String() = New String() {"AKTSTAVOVBALIKOV"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If
        Return True
    End Function

    Public Function SpustParam_runHromadneOdosielanieMailov() As Boolean
        Dim sUzivatel As String = "Systém"
        Dim sHeslo As String = "system"


        volaneMeno = sUzivatel

        If PripravProstredie(oAppWin, volaneMeno, sHeslo) Then
            Dim AppParams As String() = New String() {"HROMADNEMAILY"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If
        Return True
    End Function
    Public Function SpustParam_runOdoslatStavyObjNaClickEshop() As Boolean
        Dim sUzivatel As String = "Systém"
        Dim sHeslo As String = "system"

        volaneMeno = sUzivatel

        If PripravProstredie(oAppWin, volaneMeno, sHeslo) Then
            Dim AppParams As String() = New String() {"ODOSLATSTAVYOBJNACLICKESHOP"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If
        Return True
    End Function

    Public Function SpustParam_runHromadnePosielanieFA() As Boolean
        Dim sUzivatel As String = "Systém"
        Dim sHeslo As String = "system"

        volaneMeno = sUzivatel

        If PripravProstredie(oAppWin, volaneMeno, sHeslo) Then
            Dim AppParams As String() = New String() {"HromadnePosielanieFA"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If
        Return True
    End Function

    Public Function SpustParam_runGenerovaniePrevodiek() As Boolean
        Dim sUzivatel As String = "Systém"
        Dim sHeslo As String = "system"

        volaneMeno = sUzivatel

        If PripravProstredie(oAppWin, volaneMeno, sHeslo) Then
            Dim AppParams As String() = New String() {"GENEROVANIEPREVODIEK"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If
        Return True
    End Function

    Public Function SpustParam_runNotifikacieMelreZo() As Boolean
        Dim sUzivatel As String = "Systém"
        Dim sHeslo As String = "system"

        volaneMeno = sUzivatel

        If PripravProstredie(oAppWin, volaneMeno, sHeslo) Then
            Dim AppParams As String() = New String() {"NOTIFMD"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If
        Return True
    End Function

    Public Function SpustParam_runNotifikacieQuavazo() As Boolean
        Dim sUzivatel As String = "Systém"
        Dim sHeslo As String = "system"

        volaneMeno = sUzivatel

        If PripravProstredie(oAppWin, volaneMeno, sHeslo) Then
            Dim AppParams As String() = New String() {"NOTIFKAR"}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If
        Return True
    End Function

    ''' <summary>
    ''' The mode and the shared file argument are captured, and the file field is cleared, before
    ''' the login, so the file is consumed even when the login fails; the login itself passes the
    ''' literal system account.
    ''' </summary>
    Public Function SpustParam_runSkenovenieVeldeTro(Optional ByVal pKrabicovyRezim As Boolean = False) As Boolean
        Dim sUzivatel As String = "Systém"

        volaneMeno = sUzivatel
        ' With pKrabicovyRezim True the code is "BJSCANBOXES", otherwise "BJSCAN".
        Dim AppParams As String() = New String() {If(pKrabicovyRezim, "BJSCANBOXES", "BJSCAN"), volanySubor}
        volanySubor = String.Empty

        If PripravProstredie(oAppWin, "Systém", "system") Then
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Same flow as the scanning handler, with codes "BJPREHSTROJBOXES" and "BJPREHSTROJ".
    ''' </summary>
    Public Function SpustParam_runPrehladStrojVeldeTro(Optional ByVal pKrabicovyRezim As Boolean = False) As Boolean
        Dim sUzivatel As String = "Systém"

        volaneMeno = sUzivatel
        Dim AppParams As String() = New String() {If(pKrabicovyRezim, "BJPREHSTROJBOXES", "BJPREHSTROJ"), volanySubor}
        volanySubor = String.Empty

        If PripravProstredie(oAppWin, "Systém", "system") Then
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Same flow, with codes "BJPREHODDBOXES" and "BJPREHODD".
    ''' </summary>
    Public Function SpustParam_runPrehladOddelenieVeldeTro(Optional ByVal pKrabicovyRezim As Boolean = False) As Boolean
        Dim sUzivatel As String = "Systém"

        volaneMeno = sUzivatel
        Dim AppParams As String() = New String() {If(pKrabicovyRezim, "BJPREHODDBOXES", "BJPREHODD"), volanySubor}
        volanySubor = String.Empty

        If PripravProstredie(oAppWin, "Systém", "system") Then
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Same flow, with code "DALLEVIOSKSYNCHRONIZACIA".
    ''' </summary>
    Public Function SpustParam_runDallevioSkSynchronizacia() As Boolean
        Dim sUzivatel As String = "Systém"

        volaneMeno = sUzivatel
        Dim AppParams As String() = New String() {"DALLEVIOSKSYNCHRONIZACIA", volanySubor}
        volanySubor = String.Empty

        ' The sixth positional argument is nerobInitData, so application data is not initialized
        ' before this service runs.
        If PripravProstredie(oAppWin, "Systém", "system",, , True) Then
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Parametre -ABI prepinac
    ''' </summary>
    ''' <param name="pArgumenty"></param>
    ''' <returns></returns>
    Public Function SpustParam_runAktualizaciaBI(ByVal pArgumenty As String()) As Boolean
        ' Element 2 is the user and element 3 the report; an optional element 4 is passed through
        ' as well. For args {p0, p1, "u", "12"} the array is {"ABI", volaneProstredie, "12"}.
        Dim AppParams As String() = {}

        If pArgumenty.Count = 4 Then
            AppParams = New String() {"ABI", volaneProstredie, pArgumenty(3)}
        End If
        If pArgumenty.Count = 5 Then
            AppParams = New String() {"ABI", volaneProstredie, pArgumenty(3), pArgumenty(4)}
        End If
        ' Any argument count other than 4 or 5 leaves the array empty; the error is logged and
        ' True is returned without a login.
        If AppParams.Count = 0 Then
            LogPrikazovehoRiadka.Chyba("Aktualizácia BI očakáva používateľa, číslo prehľadu a voliteľne e-mailové adresy.")
            Return True
        End If

        volaneMeno = pArgumenty(2)  ' Používateľ, pod ktorým sa robí odber.
        ' PovolitBezHesla is shared and stays True after this call; it lets PripravProstredie
        ' accept the login without comparing name and password, which is why an empty password is
        ' passed.
        PovolitBezHesla = True

        If PripravProstredie(oAppWin, volaneMeno, String.Empty) Then
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Parametre -EUBI prepinac
    ''' </summary>
    ''' <param name="pArgumenty"></param>
    ''' <returns></returns>
    Public Function SpustParam_runExportAUlozenieBI(ByVal pArgumenty As String()) As Boolean
        ' Needs exactly four arguments; elements 2 and 3 go to the service after the marker "EUBI"
        ' and the environment name.
        Dim AppParams As String() = {}

        If pArgumenty.Count = 4 Then
            AppParams = New String() {"EUBI", volaneProstredie, pArgumenty(2), pArgumenty(3)}
        Else
            LogPrikazovehoRiadka.Chyba("Export BI očakáva číslo prehľadu a výstupný formát csv alebo xml.")
            Return True
        End If

        ' The same element 2 that goes to the service is also used here as the login name.
        volaneMeno = pArgumenty(2)  ' Používateľ, pod ktorým sa robí odber.
        PovolitBezHesla = True

        If PripravProstredie(oAppWin, volaneMeno, String.Empty) Then
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Sets the process exit code: 2 for bad arguments, 3 for a failed login, 1 for any exception;
    ''' a successful run leaves it unchanged. The method always returns True.
    ''' </summary>
    Public Function SpustParam_runAPITBVypis(ByVal pArgumenty As String()) As Boolean
        Try
            ' Needs exactly five arguments: element 2 is passed through, and elements 3 and 4 are
            ' two flags.
            If pArgumenty.Length <> 5 Then
                LogPrikazovehoRiadka.Chyba("Načítanie výpisu očakáva číslo banky a dva príznaky automatického párovania.")
                Environment.ExitCode = 2
                Return True
            End If

            Dim lNacitatVypisy As Boolean
            Dim lVypnutMPadF As Boolean

            ' Boolean.TryParse accepts only "true" or "false" in any letter case; anything else
            ' stops the run with exit code 2.
            If Not Boolean.TryParse(pArgumenty(3), lNacitatVypisy) OrElse Not Boolean.TryParse(pArgumenty(4), lVypnutMPadF) Then
                LogPrikazovehoRiadka.Chyba("Príznaky automatického párovania musia mať hodnotu true alebo false.")
                Environment.ExitCode = 2
                Return True
            End If

            volaneMeno = "Systém"
            ' Positional arguments turn on bezHlasiek and bezDialogov, so a failed login shows no
            ' warning and no dialog.
            If PripravProstredie(oAppWin, volaneMeno, "system",, True,, True) Then
                ' The last element is the first flag AndAlso the second: inputs "false","true"
                ' send "False","False", and "true","true" send "True","True".
                Dim AppParams As String() = New String() {"APITBVYPIS", pArgumenty(2), lNacitatVypisy.ToString(), (lNacitatVypisy AndAlso lVypnutMPadF).ToString()}
                Dim APS = New RunService
                APS.MainServises(AppParams, oAppWin.AplikaciaData)
            Else
                Environment.ExitCode = 3
            End If
        Catch ex As Exception
            Environment.ExitCode = 1
            GlobalDataError.WriteErrorLog(ex, NameOf(SpustParam_runAPITBVypis), Nothing)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Jednoduche spustanie 
    ''' </summary>
    ''' <returns></returns>
    Public Function SpustParam_runBasic(ByVal param As String, Optional ByVal bezDialogov As Boolean = False) As Boolean
        ' Logs in with the shared pouzivatel_m and pouzivatel_h credentials and runs the switch
        ' minus its "-r" as the service code.
        Dim lHesloPrihlasenia As String = String.Empty

        volaneMeno = pouzivatel_m
        lHesloPrihlasenia = pouzivatel_h

        ' bezDialogov is passed both as bezHlasiek and as bezDialogov, so a dialog-free run also
        ' shows no warning.
        If PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia, , bezDialogov, , bezDialogov) Then
            Dim AppParams As String() = New String() {param.Substring(2)}
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        ElseIf bezDialogov Then
            Environment.ExitCode = 3
        End If
        Return True
    End Function


    Public Function SpustParam_runObjednavkyBase(ByVal pArgumenty As String()) As Boolean
        ' Element 2 must exist and not be blank, otherwise the error is logged and True is
        ' returned without a login.
        If pArgumenty.Length < 3 OrElse String.IsNullOrWhiteSpace(pArgumenty(2)) Then
            LogPrikazovehoRiadka.Chyba("Import BaseLinker očakáva názov dátového prostredia ako druhý argument.")
            Return True
        End If

        Dim lHesloPrihlasenia As String = String.Empty
        volaneMeno = pouzivatel_m
        lHesloPrihlasenia = pouzivatel_h

        Dim AppParams As String() = {}
        ' The service code is "ImportBASEObjD", and element 2 goes to the service as well.
        AppParams = New String() {"-rImportBASEObjD".Substring(2), pArgumenty(2)}
        ' Element 2 replaces the shared environment name before the login, so the login targets
        ' the environment named on the command line.
        volaneProstredie = pArgumenty(2)

        If PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia) Then
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If

        Return True
    End Function


    ''' <summary>
    ''' Narodeninove Okamzite spravy
    ''' </summary>
    ''' <returns></returns>
    Public Function SpustParam_runZakaznickeKartyNarodeniny(ByVal pArgumenty As String()) As Boolean
        Dim AppParams As String() = {}

        ' Needs exactly three arguments, element 2 being the template name; any other count is
        ' logged and returns True.
        If pArgumenty.Count = 3 Then
            AppParams = New String() {"ZAKKARNAR", volaneProstredie, pArgumenty(2)}
        End If
        If AppParams.Count = 0 Then
            LogPrikazovehoRiadka.Chyba("Narodeninové e-maily očakávajú názov šablóny ako druhý argument.")
            Return True
        End If

        volaneMeno = "Systém"  ' Používateľ, pod ktorým sa robí odber.
        ' The shared password bypass and the cleared file field stay in effect after this call.
        PovolitBezHesla = True
        volanySubor = String.Empty

        If PripravProstredie(oAppWin, volaneMeno, "system") Then
            Dim APS = New RunService
            APS.MainServises(AppParams, oAppWin.AplikaciaData)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Looks for StartupPath\INI\&lt;pSubor&gt;.ini; for pSubor "denny" it opens ...\INI\denny.ini.
    ''' It returns the profile type on a successful login and an empty string otherwise.
    ''' </summary>
    Private Function NacitanieIniBase(ByRef pSubor As String) As String
        Dim Vysledok As String = String.Empty
        Dim Nasst = New IniBase
        Dim Infs As New IO.FileInfo(System.IO.Path.Combine(Application.StartupPath, "INI", $"{pSubor}.ini"))
        Nasst.Subor = Infs.FullName

        ' A missing profile creates the INI folder if needed, saves a default profile there and
        ' returns empty, so the run stops without a login.
        If Not Infs.Exists Then
            LogPrikazovehoRiadka.Chyba("Profil INI sa nenašiel v priečinku INI.")
            If Subory.AdresarKontrolaVytvor(Infs.DirectoryName, True) Then
                Nasst.Uloz()
                LogPrikazovehoRiadka.Info("EcoSun uložil predvolený profil INI.")
            Else
                LogPrikazovehoRiadka.Chyba("Priečinok INI sa nepodarilo vytvoriť.")
            End If

            Return Vysledok
        End If

        LogPrikazovehoRiadka.Info("Načítava sa konfigurácia profilu INI.")
        Nasst.Nacitaj()

        ' A read error or a blank type is only logged; the login below still runs, and a blank
        ' type then comes back as the result.
        If Nasst.ChybaNacitaniaXML Then
            LogPrikazovehoRiadka.Chyba("Profil INI sa nepodarilo načítať ako XML.")
        ElseIf String.IsNullOrWhiteSpace(Nasst.Typ) Then
            LogPrikazovehoRiadka.Chyba("V profile INI chýba typ operácie.")
        End If

        ' The profile supplies the environment name and the user; the password bypass is turned on
        ' so the empty password is accepted.
        volaneProstredie = Nasst.DatoveProstredie
        PovolitBezHesla = True
        If PripravProstredie(oAppWin, Nasst.Uzivatel, String.Empty) Then
            Vysledok = Nasst.Typ
            ' Only a successful login writes the full profile path back through the ByRef
            ' argument.
            pSubor = Infs.FullName
        End If

        Return Vysledok
    End Function

    Private Function SpustParam_runEcoSunD() As Boolean
        ' The password read here is replaced by the system password before it is used.
        Dim lHesloPrihlasenia As String = parGlobalne.AutoStartHesloReg(oAppWin.AplikaciaData, False, Nothing)
        Dim DatoveProstredie = volaneProstredie

        volaneMeno = "Systém"
        lHesloPrihlasenia = "system"

        ' Logs in as the system account and sets MozemSpustiApp on success; the method returns
        ' False either way.
        If PripravProstredie(oAppWin, volaneMeno, lHesloPrihlasenia) Then
            MozemSpustiApp = True
        End If

        Return False
    End Function

#Region "Pripravenie prostredia"
    ''' <summary>
    ''' Pripravenie prostredia
    ''' </summary>
    ''' <param name="AppWin"></param>
    ''' <param name="lMenoPrihlasenia"></param>
    ''' <param name="lHesloPrihlasenia"></param>
    ''' <param name="ZapisujPrihlaseneProstredie"></param>
    ''' <returns></returns>
    Public Shared Function PripravProstredie(ByVal AppWin As AplikaciaWinEcoSun, ByVal lMenoPrihlasenia As String, ByVal lHesloPrihlasenia As String, Optional ByVal ZapisujPrihlaseneProstredie As Boolean = False, Optional ByVal bezHlasiek As Boolean = False,
                                             Optional ByVal nerobInitData As Boolean = False, Optional ByVal bezDialogov As Boolean = False) As Boolean
        ' Result is True only when AutoStart succeeded, the login passed the check below and the
        ' data layer was set.
        Dim Pokracuj As Boolean = False

        ' The generic localized message is set first so that every failure path has some text in
        ' the shared ChybovaHlaska; only success clears it.
        ChybovaHlaska = ml_string(2431, "Neznáma chyba v pripojení dátového prostredia")

        ' Without an environment name nothing is attempted: no dialog, no login, no data
        ' initialization.
        If System.String.IsNullOrEmpty(volaneProstredie) Then
            LogPrikazovehoRiadka.Chyba("Chýba názov dátového prostredia. Pri názve s medzerami uzavrite argument do úvodzoviek.")
            Return False
        End If

        LogPrikazovehoRiadka.Info("Načítava sa zoznam dátových prostredí pre automatické prihlásenie.")
        Dim SpravaDP As New SpravaDatovehoProstredia(AppWin)
        With AppWin.AplikaciaData
            ' The requested environment, user, password and flag for recording the environment go
            ' into the auto-start request that SpravaDP acts on.
            .AutoDatabaseStart = New DatabaseAutoStart("x", volaneProstredie, lMenoPrihlasenia, lHesloPrihlasenia, ZapisujPrihlaseneProstredie)
            ' The shared PovolitBezHesla value decides whether SpravaDP and the check below skip
            ' the password.
            SpravaDP.PovolitBezHesla = PovolitBezHesla
            .AutoDatabaseStart.NevytvaraDatabazuAkNieJe = 1
            ' The fourth argument is the negation of bezDialogov, so a dialog-free run turns that
            ' option off.
            If SpravaDP.AutoStart(True, "", "", Not bezDialogov) = True Then
                AppWin.AplikaciaData.SpolocneAppBase.Zastupovanie = SpravaDP.JeZastupovanie

                ' Despite its name, this holds the logged-in user's password; Nothing becomes
                ' empty so that the ToUpper call below cannot throw.
                Dim ZadaneDatoveProstredie As String = SpravaDP.PrihlasenyUzivatelHeslo
                If System.String.IsNullOrEmpty(ZadaneDatoveProstredie) Then ZadaneDatoveProstredie = String.Empty

                ' Passes when the bypass is on, or when both name and password match the request
                ' ignoring case and surrounding spaces ("Systém " matches "systém"). And binds
                ' tighter than Or, and neither short-circuits, so all parts are always evaluated.
                If (SpravaDP.PovolitBezHesla = True) Or (SpravaDP.PrihlasenyUzivatelMeno.ToUpper.Trim.Equals(.AutoDatabaseStart.IdUzivatela.ToUpper.Trim) And ZadaneDatoveProstredie.ToUpper.Trim.Equals(.AutoDatabaseStart.IdHeslo.Trim.ToUpper)) Then
                    If SpravaDP.NastavDefaultDataLayer(SpravaDP) Then
                        ' Guid.Parse throws if PrihlasenyUzivatel is not a valid GUID string.
                        .AktualnyUzivatel = DataSpolFun.UzivatelByOid(System.Guid.Parse(SpravaDP.PrihlasenyUzivatel), AppWin.AplikaciaData)
                        LogPrikazovehoRiadka.Prihlasenie(.AktualneDatoveProstredie?.Nazov, .AktualnyUzivatel?.LoginMeno)
                        ChybovaHlaska = ""
                        Pokracuj = True
                        LogPrikazovehoRiadka.Info("Automatické prihlásenie prebehlo a dátová vrstva je pripravená.")
                    Else
                        LogPrikazovehoRiadka.Chyba("Po prihlásení sa nepodarilo nastaviť dátovú vrstvu.")
                    End If
                Else
                    LogPrikazovehoRiadka.Chyba("Výsledok prihlásenia nezodpovedá účtu zadanému pri spustení.")
                    ' The message names the switch and the requested user.
                    ChybovaHlaska = String.Format(ml_string(2432, "Parameter:{0} Nemôžem prihlásiť používateľa: {1}"), spustanciParam, .AutoDatabaseStart.IdUzivatela)

                    ' bezHlasiek suppresses only the warning dialog; the message stays in
                    ' ChybovaHlaska.
                    If Not bezHlasiek Then
                        Fw.Win.Info.Vystraha(ChybovaHlaska)
                    End If
                    Pokracuj = False
                End If
            Else
                LogPrikazovehoRiadka.Chyba("Automatické prihlásenie do dátového prostredia sa nedokončilo.")
                ChybovaHlaska = String.Format(ml_string(2433, "Parameter:{0} Nemôžem sa prihlásiť do dátového prostredia: {1}. Používateľ: {2}"), spustanciParam, volaneProstredie, .AutoDatabaseStart.IdUzivatela)

                If bezHlasiek = False Then
                    Fw.Win.Info.Vystraha(ChybovaHlaska)
                End If

                Pokracuj = False
            End If
        End With
        ' SpravaDP is disposed on every path that reaches here, success or failure.
        SpravaDP.Dispose()

        ' Application data is initialized only after a successful login, and only when the caller
        ' did not ask to skip it.
        If Pokracuj AndAlso Not nerobInitData Then
            LogPrikazovehoRiadka.Info("Inicializujú sa aplikačné dáta.")
            AppWin.InicializujData(EcoSpustit.Startovacieparametre, False)
            LogPrikazovehoRiadka.Info("Inicializácia aplikačných dát je dokončená.")
        End If


        Return Pokracuj
    End Function

    ''' <summary>
    ''' Takes the environment name as an argument instead of the shared field, always allows login
    ''' without a password, and returns a pair of success flag and message.
    ''' </summary>
    Public Shared Function PripravProstredie(ByVal DatoveProstredie As String, ByVal AppWin As AplikaciaWinEcoSun, ByVal lMenoPrihlasenia As String, ByVal lHesloPrihlasenia As String,
                                             Optional ByVal ZapisujPrihlaseneProstredie As Boolean = False, Optional ByVal bezHlasiek As Boolean = False,
                                             Optional ByVal nerobInitData As Boolean = False, Optional ByVal bezDialogov As Boolean = False) As Tuple(Of Boolean, String)
        ' Starts as success with an empty message; only the two failure branches below replace it.
        Dim Pokracuj As Tuple(Of Boolean, String) = New Tuple(Of Boolean, String)(True, "")

        ChybovaHlaska = ml_string(2431, "Neznáma chyba v pripojení dátového prostredia")

        ' An empty environment returns the resource message without attempting a login.
        If System.String.IsNullOrEmpty(DatoveProstredie) Then Return New Tuple(Of Boolean, String)(False, My.Resources.Pro_SpustacieParametreEcoSun_NezadaneDatoveProstredie)

        Dim SpravaDP As New SpravaDatovehoProstredia(AppWin)
        With AppWin.AplikaciaData
            .AutoDatabaseStart = New DatabaseAutoStart("x", DatoveProstredie, lMenoPrihlasenia, lHesloPrihlasenia, ZapisujPrihlaseneProstredie)
            ' The bypass is forced on here, whatever the shared PovolitBezHesla holds.
            SpravaDP.PovolitBezHesla = True
            .AutoDatabaseStart.NevytvaraDatabazuAkNieJe = 1
            If SpravaDP.AutoStart(True, "", "", Not bezDialogov) = True Then
                AppWin.AplikaciaData.SpolocneAppBase.Zastupovanie = SpravaDP.JeZastupovanie

                Dim ZadaneDatoveProstredie As String = SpravaDP.PrihlasenyUzivatelHeslo
                If System.String.IsNullOrEmpty(ZadaneDatoveProstredie) Then ZadaneDatoveProstredie = String.Empty

                If (SpravaDP.PovolitBezHesla = True) Or SpravaDP.PrihlasenyUzivatelMeno.ToUpper.Trim.Equals(.AutoDatabaseStart.IdUzivatela.ToUpper.Trim) And ZadaneDatoveProstredie.ToUpper.Trim.Equals(.AutoDatabaseStart.IdHeslo.Trim.ToUpper) Then
                    If SpravaDP.NastavDefaultDataLayer(SpravaDP) Then
                        .AktualnyUzivatel = DataSpolFun.UzivatelByOid(System.Guid.Parse(SpravaDP.PrihlasenyUzivatel), AppWin.AplikaciaData)

                        LogPrikazovehoRiadka.Prihlasenie(.AktualneDatoveProstredie?.Nazov, .AktualnyUzivatel?.LoginMeno)

                        ChybovaHlaska = ""
                    End If
                Else
                    ChybovaHlaska = String.Format(ml_string(2432, "Parameter:{0} Nemôžem prihlásiť používateľa: {1}"), spustanciParam, .AutoDatabaseStart.IdUzivatela)

                    If Not bezHlasiek Then
                        Fw.Win.Info.Vystraha(ChybovaHlaska)
                    End If
                    Pokracuj = New Tuple(Of Boolean, String)(False, ChybovaHlaska)
                End If
            Else
                ChybovaHlaska = String.Format(ml_string(2433, "Parameter:{0} Nemôžem sa prihlásiť do dátového prostredia: {1}. Používateľ: {2}"), spustanciParam, volaneProstredie, .AutoDatabaseStart.IdUzivatela)

                If bezHlasiek = False Then
                    Fw.Win.Info.Vystraha(ChybovaHlaska)
                End If

                Pokracuj = New Tuple(Of Boolean, String)(False, ChybovaHlaska)
            End If
        End With
        ' As in the other overload, SpravaDP is disposed on every path that reaches this line.
        SpravaDP.Dispose()

        ' Initialization follows the returned flag and is skipped when nerobInitData is set.
        If Pokracuj.Item1 AndAlso Not nerobInitData Then
            AppWin.InicializujData(EcoSpustit.Startovacieparametre, False)
        End If

        Return Pokracuj
    End Function

#End Region

#Region "IDisposable Support"
    ''' <summary>
    ''' Makes repeated Dispose calls do nothing after the first.
    ''' </summary>
    Private disposedValue As Boolean ' Zistite nadbytočných volaní

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The application is released whether disposing is True or False, and only if oAppWin was
        ' ever read.
        If Not Me.disposedValue Then
            If disposing Then
            End If

            If _oAppWin IsNot Nothing Then
                ' The application data is disposed first, then the window application that wraps
                ' it.
                _oAppWin.AplikaciaData.Dispose()
                _oAppWin.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Tento kód pridáva Visual Basic, aby sa správne implementoval vzor Dispose.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeniť tento kód. Vykód vyčistenia zadajte do metódy Dispose(disposing as Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
