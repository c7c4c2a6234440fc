' Keeps the Windows-side state shared by one application and builds a window/data pair for each
' year, period and application-type key, written as "rok;obdobie;typ" (for example "2023;1;4").
' vyrobApWinRokov reads the stored list of keys from XML and sends each missing one to
' GenerujAppWin. GenerujAppWin fills in or corrects the parts of the key, registers it in the main
' ROT dictionary, clones oAppWin and its AplikaciaData, and runs yearly table conversion when a
' fresh data layer reports that it is needed. The class also holds startup flags, online licence
' state, a named-object repository with lowercased keys, overridable hooks with default results,
' and a named mutex. oAppWin must be set before any method that builds windows, reads the period
' list or creates the mutex.
Imports System.IO
Imports System.Xml.Serialization
Imports DevExpress.DXperience.Demos
Imports DevExpress.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class SpolocneAppWin
    Implements IDisposable
    Public StartInSilentMode As Boolean = False
    Public StartZalMode As Boolean = False
    Public JeMinimizeSilentMode As Boolean = False

    ''' <summary>
    ''' Marks the stored list entry that holds the current key: "AKTUALNY-:2023;1;4" splits on ":"
    ''' into exactly two parts, and "2023;1;4" becomes the key.
    ''' </summary>
    Public Const AktRokVoditko As String = "AKTUALNY-:"
    ''' <summary>
    ''' Set by vyrobApWinRokov to the key that follows the marker, before ZmenAplikaciuAkTreba can
    ''' change it. It is reset to "" only when the list file exists.
    ''' </summary>
    Public AktRokPoStarte As String = ""
    Public IkonaAplikacie As System.Drawing.Icon = Nothing

    Public InitDataCompleted As Boolean
    Public oAppWin As AplikaciaWin

    Public oOnlineKontrola As OnlineKontrola

    ''' <summary>
    ''' Created lazily on first read of Infos, so callers never see Nothing.
    ''' </summary>
    Private _Infos As InfoObject

    Public ReadOnly Property Infos As InfoObject
        Get
            If _Infos Is Nothing Then _Infos = New InfoObject
            Return _Infos
        End Get
    End Property

    Public oTimeTrackObjekt As TimeTrackObjekt
    Public UzBolSpustenyKoniec As Boolean

    ''' <summary> Objekt pre generovanie zoznamu exportovaných dokladov, ktorý sa vypisuje pri použití exportu do výmenného textového formátu. </summary>
    Public ListExportovanychSuborov As List(Of ExportTlacObj)
    Public PribalitInuPrilohu As Boolean = False
    ''' <summary>
    ''' GetSunRepository and SetSunRepository lowercase every key, so names that differ only by case
    ''' share one entry.
    ''' </summary>
    Public SunRepository As New Dictionary(Of String, Object)


#Region "Deklarácie a premenne"
    Public Structure OnlineKontrola
        Public IcoLicencie As String
        Public LicencnyString As String
        Public OidZiadosti As String
        Public IdZiadosti As String
        Public AktualnyKluc As String
        Public NovyKluc As String
        Public MamNovyKluc As Boolean
        Public ZobrazitOznam As Boolean
        Public InfoZOnlineWebu As String
        Public jeVybavenaZiadost As Boolean
    End Structure
    Public spustiZalohu As Boolean

    ''' <summary>
    ''' Held in a field so the named mutex created by CheckMutex stays referenced after that method
    ''' returns.
    ''' </summary>
    Private objMutex As Threading.Mutex
    Public AplicationIsRuning As Boolean = False
    Public MamForce As Boolean = False

    ''' <summary>
    ''' The values follow the Win32 ShowWindow nCmdShow codes, and several names share a value:
    ''' SW_NORMAL and SW_SHOWNORMAL are both 1, SW_MAXIMIZE and SW_SHOWMAXIMIZED are both 3, and
    ''' SW_MAX equals SW_FORCEMINIMIZE at 11.
    ''' </summary>
    Private Enum SHOW_WINDOW As Int32
        ''' <summary>Hides the window and activates another window.</summary>
        SW_HIDE = 0
        ''' <summary>
        ''' Activates and displays a window. If the window is minimized or 
        ''' maximized, the system restores it to its original size and position.
        ''' An application should specify this flag when displaying the window 
        ''' for the first time.
        ''' </summary>
        SW_SHOWNORMAL = 1
        SW_NORMAL = 1
        ''' <summary>Activates the window and displays it as a minimized window.</summary>
        SW_SHOWMINIMIZED = 2
        SW_SHOWMAXIMIZED = 3
        ''' <summary>Maximizes the specified window.</summary>
        SW_MAXIMIZE = 3
        ''' <summary>
        ''' Displays a window in its most recent size and position. This value 
        ''' is similar to <see cref="SHOW_WINDOW.SW_SHOWNORMAL"/>, except 
        ''' the window is not activated.
        ''' </summary>
        SW_SHOWNOACTIVATE = 4
        ''' <summary>Activates the window and displays it in its current size and position.</summary>
        SW_SHOW = 5
        ''' <summary>Minimizes the specified window and activates the next top-level window.</summary>
        SW_MINIMIZE = 6
        ''' <summary>Displays the window as a minimized window. 
        ''' This value is similar to 
        ''' <see cref="SHOW_WINDOW.SW_SHOWMINIMIZED"/>, 
        ''' except the window is not activated.</summary>
        SW_SHOWMINNOACTIVE = 7
        ''' <summary>Displays the window in its current size and position. This 
        ''' value is similar to <see cref="SHOW_WINDOW.SW_SHOW"/>, except the 
        ''' window is not activated.</summary>
        SW_SHOWNA = 8
        ''' <summary>Activates and displays the window. If the window is 
        ''' minimized or maximized, the system restores it to its original size 
        ''' and position. An application should specify this flag when restoring 
        ''' a minimized window.</summary>
        SW_RESTORE = 9
        ''' <summary>Sets the show state based on the SW_* value specified in the 
        ''' STARTUPINFO structure passed to the CreateProcess function by the 
        ''' program that started the application.</summary>
        SW_SHOWDEFAULT = 10
        ''' <summary>Windows 2000/XP: Minimizes a window, even if the thread 
        ''' that owns the window is hung. This flag should only be used when 
        ''' minimizing windows from a different thread.</summary>
        SW_FORCEMINIMIZE = 11
        SW_MAX = 11
    End Enum

    ''' <summary>
    ''' SetLastError lets callers read the Win32 error through Marshal.GetLastWin32Error after a
    ''' call. The Boolean result reports whether the window was visible before the call, not whether
    ''' the call succeeded.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="ShowWindow", SetLastError:=True)> _
    Private Shared Function ShowWindow(ByVal hWnd As IntPtr, _
                ByVal nCmdShow As SHOW_WINDOW) As Boolean
    End Function

    Private Sub ShowAplicationSun()
        Systemove.PrepniAplikaciu(SpustacieParametreFw.STR_EcoSun_HlavnyNazovOkna)
    End Sub
#End Region

    ''' <summary>
    ''' The base version sends nothing, leaves pEmaily unchanged and returns False.
    ''' </summary>
    Public Overridable Function posliSubor(ByVal lExporTlacObj As ExportTlacObj, ByVal otvorOkno As Boolean, ByVal lInfoList As InfoList,
                                           ByVal textOkna As String, ByVal editRtf As Boolean, ByRef pEmaily As String,
                                           ByVal in_PribalitInuPrilohu As Boolean) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' The base version sends nothing and returns False without touching pEmaily.
    ''' </summary>
    Public Overridable Function posielanieEmailuCrmOknom(ByVal lSunObjekt As XPObjectObneDor, ByVal lpredmet As String, ByVal lTelo As String,
                                                         ByVal listek As List(Of String), ByVal lPrilohy As List(Of FileInfo),
                                                         ByVal textOkna As String, ByVal lformatMailu As eMailyFormatTela,
                                                         ByRef pEmaily As String) As Boolean
        Return False
    End Function

    Public Overridable Sub VyvolajKonverziuRocnychDat(Optional ByVal PreAkyTyp As eAplikaciaTyp = eAplikaciaTyp.eApUctovnictvo)
    End Sub

    ''' <summary>
    ''' Only input containing "ROT:" is handled. "ROT:2023;1;4" splits on ":" into a key of
    ''' "2023;1;4", which is looked up in the main ApWinDict and generated (with zMenu True) if
    ''' absent. It returns Nothing for an empty string, a missing marker, or a key that still is not
    ''' registered after generation.
    ''' </summary>
    Public Function DajAPPWIN(ByVal lrok As String, ByVal oAplikaciaWin As AplikaciaWin) As AplikaciaWin
        Dim lApWin As AplikaciaWin = Nothing
        If Not String.IsNullOrEmpty(lrok) Then
            If lrok.Contains("ROT:") Then
                Dim pole() As String = lrok.Split(":"c)
                If pole.Length > 1 Then
                    If oAplikaciaWin.oAplikaciaMain.ApWinDict.ContainsKey(pole(1)) Then
                        lApWin = oAplikaciaWin.oAplikaciaMain.ApWinDict(pole(1))
                    Else
                        ' pole(1) is passed ByRef, so when GenerujAppWin rewrites the key (for
                        ' example an unknown year replaced by the current year), the recheck below
                        ' uses the rewritten key.
                        oAplikaciaWin.SpolocneAppWin.GenerujAppWin(pole(1), True)
                        If oAplikaciaWin.oAplikaciaMain.ApWinDict.ContainsKey(pole(1)) Then
                            lApWin = oAplikaciaWin.oAplikaciaMain.ApWinDict(pole(1))
                        End If
                    End If
                End If
            End If
        End If
        Return lApWin
    End Function

    ''' <summary>
    ''' Builds a new FileInfo on each read, so Exists reflects the disk at the moment of the call.
    ''' </summary>
    Public ReadOnly Property DajZoznamObdobi As FileInfo
        Get
            Return New FileInfo(IO.Path.Combine(oAppWin.AplikaciaData.SpolocneAppData.CestaZDatProstr, "ZoznamRokObdobieApp.xml"))
        End Get
    End Property

    ''' <summary>
    ''' If the list file is absent, only StartRot is generated. If the file exists but cannot be
    ''' deserialized, the exception is swallowed and the list stays empty, so no window is
    ''' generated. Entries already present in the main ROT dictionary are skipped.
    ''' </summary>
    Public Sub vyrobApWinRokov()
        Dim lZmenenoRocVb As Boolean = False
        Dim lfi As FileInfo = DajZoznamObdobi
        If lfi.Exists Then
            Dim lZozRokov As New List(Of String)
            Try
                Dim x As New XmlSerializer(GetType(List(Of String)))
                Using xmlll As StreamReader = New StreamReader(lfi.FullName)
                    lZozRokov = x.Deserialize(xmlll)
                End Using
            Catch ex As Exception

            End Try

            AktRokPoStarte = ""
            If lZozRokov.Count > 0 Then
                For Each itex As String In lZozRokov
                    If itex.Contains(SpolocneAppWin.AktRokVoditko) Then
                        Dim pole() As String = Split(itex, ":")
                        ' A marker entry whose key holds another ":" splits into more than two
                        ' parts and is skipped entirely.
                        If pole.Length = 2 Then
                            AktRokPoStarte = pole(1)
                            itex = pole(1)
                        Else
                            Continue For
                        End If
                        ' Only the marker entry goes through ZmenAplikaciuAkTreba; if that returns
                        ' an empty string, nothing is generated for the entry.
                        itex = oAppWin.ZmenAplikaciuAkTreba(itex)
                    End If
                    If Not String.IsNullOrEmpty(itex) Then
                        If Not oAppWin.oAplikaciaMain.ROTDict.ROT.ContainsKey(itex) Then
                            GenerujAppWin(itex, False)
                        End If
                    End If
                Next
            End If
        Else
            GenerujAppWin(oAppWin.AplikaciaData.StartRot, False)
        End If
    End Sub

    ''' <summary>
    ''' The base version ignores its arguments and returns "".
    ''' </summary>
    Public Overridable Function AutoStartHesloReg(ByVal AplikaciaData As AplikaciaData, ByVal Zapis As Boolean, Optional ByVal akeHeslo As String = Nothing) As String
        Return ""
    End Function

    ''' <summary>
    ''' Builds a key such as "2023;1;4" from the parts. It generates the window when the key is
    ''' missing from either oAppWin.ROTDict.ROT or the main ApWinDict, and does nothing when oAppWin
    ''' is Nothing.
    ''' </summary>
    Public Sub GenerujAppWinAkNeexistuje(ByVal rok As Integer, Optional ByVal obdobie As Integer = 1, Optional ByVal app As eAplikaciaTyp = eAplikaciaTyp.eApproky)
        Dim lStRot As String = String.Format("{0};{1};{2}", rok, obdobie, CInt(app))
        If oAppWin Is Nothing Then Exit Sub
        If Not oAppWin.ROTDict.ROT.ContainsKey(lStRot) OrElse
            Not oAppWin.oAplikaciaMain.ApWinDict.ContainsKey(lStRot) Then

            oAppWin.SpolocneAppWin.GenerujAppWin(lStRot, False)
        End If
    End Sub

    ''' <summary>
    ''' Same as the Integer overload, with the year inserted as text exactly as given.
    ''' </summary>
    Public Sub GenerujAppWinAkNeexistuje(ByVal rok As String, Optional ByVal obdobie As Integer = 1, Optional ByVal app As eAplikaciaTyp = eAplikaciaTyp.eApproky)
        Dim lStRot As String = String.Format("{0};{1};{2}", rok, obdobie, CInt(app))
        If oAppWin Is Nothing Then Exit Sub
        If Not oAppWin.ROTDict.ROT.ContainsKey(lStRot) OrElse
            Not oAppWin.oAplikaciaMain.ApWinDict.ContainsKey(lStRot) Then

            oAppWin.SpolocneAppWin.GenerujAppWin(lStRot, False)
        End If
    End Sub

    ''' <summary>
    ''' Calls the generator without a presence check; GenerujAppWin itself skips creating a window
    ''' whose key is already in ApWinDict.
    ''' </summary>
    Public Sub GenerujAppWin(ByVal rok As Integer, Optional ByVal obdobie As Integer = 1, Optional ByVal app As eAplikaciaTyp = eAplikaciaTyp.eApproky)
        Dim lStRot As String = String.Format("{0};{1};{2}", rok, obdobie, CInt(app))
        GenerujAppWin(lStRot, False)
    End Sub

    Public Sub GenerujAppWin(ByVal rok As String, Optional ByVal obdobie As Integer = 1,
                             Optional ByVal app As eAplikaciaTyp = eAplikaciaTyp.eApproky)

        Dim lStRot As String = String.Format("{0};{1};{2}", rok, obdobie, CInt(app))
        GenerujAppWin(lStRot, False)
    End Sub

    ''' <summary>
    ''' Zapis is ByRef because the key can be rewritten: an unknown year is replaced by the current
    ''' year, and for non-calendar years of four application types an empty period is resolved from
    ''' today's date. zMenu only reaches ResetDatalayer when a new data layer is created.
    ''' </summary>
    Public Sub GenerujAppWin(ByRef Zapis As String, ByVal zMenu As Boolean)
        Dim coAplikacia As eAplikaciaTyp
        Dim coObdobie As Integer
        Dim coRok As String = ""
        Dim cobdobie As String = ""
        Dim pole() As String = Split(Zapis, ";")
        ' When the key does not have exactly three parts, year and period stay "" and coAplikacia
        ' keeps the enum's numeric zero. Because that is not -1, it is not replaced by the
        ' application's own type.
        If pole.Length = 3 Then
            coRok = pole(0).Trim
            cobdobie = pole(1) 'Integer
            ' The type part must be a numeric string; any other text makes CType throw.
            coAplikacia = CType(pole(2), eAplikaciaTyp)
        End If
        Dim coApik As eAplikaciaTyp
        ' A type of -1 in the key means "use this application's own type".
        If CType(coAplikacia, Integer) = -1 Then
            coApik = oAppWin.AplikaciaData.SpolocneAppBase.Typ
        Else
            coApik = coAplikacia
        End If
        ' An empty year becomes the fiscal year containing today only for PROSTRED, CMS, Aktifiko
        ' and Nemocnica when that year is non-calendar; every other case uses the calendar year.
        If String.IsNullOrEmpty(coRok) Then
            Dim lRokVCase As AppRok = oAppWin.AplikaciaData.ROTDict.RokPreDatum(Now.Date)
            If lRokVCase IsNot Nothing AndAlso Not lRokVCase.JeKalendarny Then
                If coApik = eAplikaciaTyp.eApPROSTRED OrElse
                    coApik = eAplikaciaTyp.eApCMS OrElse
                    coApik = eAplikaciaTyp.eApAktifiko OrElse
                    coApik = eAplikaciaTyp.eApNemocnica Then
                    coRok = lRokVCase.Rok
                Else
                    coRok = Now.Year.ToString
                End If
            Else
                coRok = Now.Year.ToString
            End If
        End If

        ' An empty period becomes the current month, except for those four types in a non-calendar
        ' year. There it stays empty and is resolved from today's date further down.
        If String.IsNullOrEmpty(cobdobie) Then
            Dim lRokVCase As AppRok = Nothing
            If oAppWin.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(coRok, lRokVCase) AndAlso
                Not lRokVCase.JeKalendarny Then
                If coApik = eAplikaciaTyp.eApPROSTRED OrElse
                    coApik = eAplikaciaTyp.eApCMS OrElse
                    coApik = eAplikaciaTyp.eApAktifiko OrElse
                    coApik = eAplikaciaTyp.eApNemocnica Then
                Else
                    cobdobie = Now.Month.ToString
                End If
            Else
                cobdobie = Now.Month.ToString
            End If

        End If

        If coAplikacia = -1 Then coAplikacia = oAppWin.AplikaciaData.SpolocneAppBase.Typ

        Dim lRokVCaseVbezNeexistujukonanom As AppRok = Nothing
        ' Types for which DajNemeniaceTypyAplikacii returns True always get the current calendar
        ' year, whatever the key said.
        If oAppWin.AplikaciaData.SpolocneAppData.DajNemeniaceTypyAplikacii(coAplikacia) Then
            coRok = Now.Year.ToString
        End If
        ' Only the counts are compared. When they differ, the main ROTDict takes the same
        ' dictionary instance as this application's data.
        If oAppWin.AplikaciaData.ROTDict.HlavneRoky.Count <> oAppWin.oAplikaciaMain.ROTDict.HlavneRoky.Count Then
            oAppWin.oAplikaciaMain.ROTDict.HlavneRoky = oAppWin.AplikaciaData.ROTDict.HlavneRoky
        End If
        ' A year missing from HlavneRoky falls back to the current year, and the key is rewritten:
        ' "1999;3;4" with no 1999 entry becomes "<current year>;3;4". If the current year is also
        ' missing, AppRok stays Nothing.
        If oAppWin.oAplikaciaMain.ROTDict.HlavneRoky.ContainsKey(coRok) Then
            lRokVCaseVbezNeexistujukonanom = oAppWin.oAplikaciaMain.ROTDict.HlavneRoky(coRok)
        Else
            coRok = Now.Year.ToString
            If oAppWin.oAplikaciaMain.ROTDict.HlavneRoky.ContainsKey(coRok) Then
                lRokVCaseVbezNeexistujukonanom = oAppWin.oAplikaciaMain.ROTDict.HlavneRoky(coRok)
            End If
            Zapis = coRok & ";" & cobdobie.ToString & ";" & CType(coAplikacia, Integer).ToString
        End If
        Dim cobdobie1 As Integer = 0
        ' For the four types in a non-calendar year, an empty period comes from TryObdobieZDatumu
        ' for today, falling back to 1. The key is then rebuilt with that period, for example
        ' "2023;;4" becomes "2023;7;4".
        If lRokVCaseVbezNeexistujukonanom IsNot Nothing AndAlso Not lRokVCaseVbezNeexistujukonanom.JeKalendarny Then
            If coAplikacia = eAplikaciaTyp.eApPROSTRED OrElse
                coAplikacia = eAplikaciaTyp.eApCMS OrElse
                coAplikacia = eAplikaciaTyp.eApAktifiko OrElse
                coAplikacia = eAplikaciaTyp.eApNemocnica Then
                If String.IsNullOrEmpty(cobdobie) Then
                    cobdobie = If(lRokVCaseVbezNeexistujukonanom.TryObdobieZDatumu(Now.Date, cobdobie1), cobdobie1, 1).ToString
                Else
                End If
                Zapis = coRok & ";" & cobdobie & ";" & CType(coAplikacia, Integer).ToString
            Else
            End If
        End If

        Dim NovyRot As AppRokObdobieTyp = Nothing
        ' The new ROT entry is added before its fields are set. That works because the dictionary
        ' holds the same object that is filled in afterwards.
        If Not oAppWin.oAplikaciaMain.ROTDict.ROT.ContainsKey(Zapis) Then
            NovyRot = New AppRokObdobieTyp
            oAppWin.oAplikaciaMain.ROTDict.ROT.Add(Zapis, NovyRot)
            NovyRot.AppRok = lRokVCaseVbezNeexistujukonanom
            ' The period text must convert to an Integer here, or CType throws.
            NovyRot.Obdobie = CType(cobdobie, Integer)
            NovyRot.Aplikacia = coAplikacia
        Else
            NovyRot = oAppWin.oAplikaciaMain.ROTDict.ROT(Zapis)
        End If
        ' Always true after the block above, so a window is created exactly when ApWinDict lacks
        ' the key.
        If oAppWin.oAplikaciaMain.ROTDict.ROT.ContainsKey(Zapis) Then
            If oAppWin.oAplikaciaMain.ApWinDict.ContainsKey(Zapis) Then
            Else
                Dim NovyApWin As AplikaciaWin = Nothing
                Dim NovyAplData As AplikaciaData = Nothing
                Dim ExistujuciAplData As AplikaciaData = Nothing
                ' The clones share the one ROT object and are flagged ClonovaneApp, which
                ' separates them from the original oAppWin.
                NovyAplData = oAppWin.AplikaciaData.Clone
                NovyAplData.ROT = NovyRot
                NovyAplData.ClonovaneApp = True
                NovyApWin = oAppWin.Clone
                NovyApWin.ClonovaneApp = True
                NovyApWin.ROT = NovyRot
                Dim bolokonvert As Boolean = False
                ' For per-year data, the loop looks for an already registered window of the same
                ' year. This runs before the new window is added, so it never finds itself. A
                ' match shares its data layer through prelozDatalayer. Otherwise a fresh data
                ' layer is reset, and its result tells whether yearly conversion is needed.
                If NovyAplData.SpolocneAppData.RokyDat Then
                    Dim lBolSomAleboNie As Boolean = False
                    For Each zzzz As KeyValuePair(Of String, AplikaciaWin) In oAppWin.oAplikaciaMain.ApWinDict
                        If zzzz.Value.AplikaciaData.ROT.AppRok.Rok = NovyAplData.ROT.AppRok.Rok Then
                            lBolSomAleboNie = True
                            ExistujuciAplData = zzzz.Value.AplikaciaData
                            Exit For
                        End If
                    Next
                    If Not lBolSomAleboNie Or ExistujuciAplData Is Nothing Then
                        NovyAplData.PocetRocnychTabuliek = 0
                        bolokonvert = NovyAplData.ResetDatalayer(zMenu, ExistujuciAplData, False)
                    Else
                        NovyAplData.prelozDatalayer(ExistujuciAplData)
                    End If
                End If
                ' The window and its data are linked both ways and registered before conversion.
                ' PoupravujDalsieRokoveRoty walks ApWinDict, so it must already include the new
                ' window.
                NovyApWin.AplikaciaData = NovyAplData
                NovyAplData.odkazAplikaciaWin = NovyApWin
                oAppWin.oAplikaciaMain.AddToDict(Zapis, NovyApWin)
                If NovyAplData.SpolocneAppData.RokyDat Then
                    ' When the reset requested conversion, the yearly tables are converted and the
                    ' data layer is reset once more. Otherwise the same-year entries are just
                    ' marked as current.
                    If bolokonvert Then
                        KonvertujRocneTabulky(NovyAplData, False)
                        NovyAplData.ResetDatalayer(False, ExistujuciAplData, False)
                    Else
                        PoupravujDalsieRokoveRoty(NovyAplData)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps the last extracted SQL text between trace callbacks, so a trace line with neither
    ''' marker resends the previous text to the progress display.
    ''' </summary>
    Private ltextSQL As String = ""

    ''' <summary>
    ''' Skips a fixed-width prefix: the sample timestamp is 21 characters, plus 1 separator, plus
    ''' the marker. That gives an offset of 37 for "Executing sql '" and 29 for "Result:". Text
    ''' shorter than the offset makes Substring throw.
    ''' </summary>
    Private Sub InfoTraceText(sender As Object, ltext As String)
        If ltext.Contains("Executing sql '") Then
            ltextSQL = ltext.Substring("20.10.12 10:48:48.327".Length + 1 + "Executing sql '".Length)
        ElseIf ltext.Contains("Result:") Then
            ltextSQL = ltext.Substring("20.10.12 10:48:48.327".Length + 1 + "Result:".Length)
        End If
        AplikaciaWin.AktualizujProgressSQL(ltextSQL, 0)
    End Sub

    ''' <summary>
    ''' Turns off global logging and forwards trace and progress events to AplikaciaWin while
    ''' KonverziaRocnychTabuliek runs. It then marks same-year entries as current. If tables
    ''' changed, it builds the Konverzie type that the data names and runs the fill and yearly
    ''' conversions without dialogs. There is no Try/Finally, so an exception leaves WriteLogGlobal
    ''' False and the handlers attached.
    ''' </summary>
    Public Overridable Sub KonvertujRocneTabulky(lapldat As AplikaciaData, nasilu As Boolean)
        Dim lTraceToInfo As New TraceToInfo

        GlobalData.WriteLogGlobal = False
        lTraceToInfo.Start(True)
        AddHandler lTraceToInfo.TraceTextInfo, AddressOf InfoTraceText
        AddHandler lapldat.SpolocneAppData.InformujEvent, AddressOf AplikaciaWin.AktualizujProgress
        If nasilu Then
            ' The enum is converted to Integer and read as a Boolean, so any non-zero
            ' AutoCreateOption triggers the reset.
            If CType(lapldat.DefaultDataLayerSun.AutoCreateOption, Integer) Then
                lapldat.ResetDatalayer(True, Nothing, False)
            End If
        End If

        Dim lMeraTabulky As Boolean = lapldat.KonverziaRocnychTabuliek(nasilu)

        lTraceToInfo.Stop()
        ' RemoveHandler with a fresh AddressOf still detaches the handler, because VB delegates
        ' for the same method and target compare equal.
        RemoveHandler lTraceToInfo.TraceTextInfo, AddressOf InfoTraceText
        RemoveHandler lapldat.SpolocneAppData.InformujEvent, AddressOf AplikaciaWin.AktualizujProgress

        lTraceToInfo = Nothing
        PoupravujDalsieRokoveRoty(lapldat)
        If lMeraTabulky Then
            ' TypKonverzie must have a constructor taking (AplikaciaData, eCoSpustit), or
            ' Activator.CreateInstance throws.
            Dim lkonverzie As Konverzie = Activator.CreateInstance(lapldat.SpolocneAppData.TypKonverzie, lapldat, eCoSpustit.bezdialogusub)
            AddHandler lkonverzie.AktualizujProgress, AddressOf AplikaciaWin.AktualizujProgress
            AddHandler lkonverzie.AktualizujProgressSQL, AddressOf AplikaciaWin.AktualizujProgressSQL
            lkonverzie.CoSpustit = eCoSpustit.bezdialogusub
            lkonverzie.NaplnenieDatPoPoradi(eRocneKonverzie.eInterneAUzivatelske, eNaplnenieCiselnikov.nikdy)
            lkonverzie.CoSpustit = eCoSpustit.bezdialogusub
            lkonverzie.VykonajRocneKonverzie()
            RemoveHandler lkonverzie.AktualizujProgress, AddressOf AplikaciaWin.AktualizujProgress
            RemoveHandler lkonverzie.AktualizujProgressSQL, AddressOf AplikaciaWin.AktualizujProgressSQL
        End If
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        GlobalData.WriteLogGlobal = True

    End Sub

    ''' <summary>
    ''' For every registered window whose year text equals the given data's year, it clears the
    ''' conversion and user-change flags. It then sets that year's data version to
    ''' PotrebnaVerziaDat, so those years are treated as already converted.
    ''' </summary>
    Private Sub PoupravujDalsieRokoveRoty(lapldat As AplikaciaData)
        For Each TypZRot As KeyValuePair(Of String, AplikaciaWin) In oAppWin.oAplikaciaMain.ApWinDict
            'Tu pozri, ci momentalne pracujem na hlavnom roku, alebo nova menim nejaky predchadzajuci. 
            If TypZRot.Value.AplikaciaData.ROT.AppRok.Rok.ToString = lapldat.ROT.AppRok.Rok.ToString Then
                TypZRot.Value.AplikaciaData.ROT.AppRok.KonverziaRoku = False
                TypZRot.Value.AplikaciaData.ROT.AppRok.BolaZmenaUzivatelov = False
                TypZRot.Value.AplikaciaData.ROT.AppRok.VerziaDatRoku = TypZRot.Value.AplikaciaData.SpolocneAppData.PotrebnaVerziaDat
            End If
        Next
    End Sub

#Region "IDisposable"
    Private disposedValue As Boolean ' Zistite nadbytočné volania

    ''' <summary>
    ''' oAppWin is released only on the first call. oTimeTrackObjekt is disposed and set to Nothing,
    ''' so later calls skip it.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
            oAppWin = Nothing
        End If
        If oTimeTrackObjekt IsNot Nothing Then
            oTimeTrackObjekt.Dispose()
            oTimeTrackObjekt = Nothing
        End If
        Me.disposedValue = True
    End Sub

    ' Tento kód pridáva Visual Basic, aby sa objekt mohol správne zlikvidovať.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte tento kód. Vložte kód na uvoľnenie do Dispose(disposing As Boolean) vyššie.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>
    ''' Each of these overridable properties returns a base type that an overriding class can
    ''' replace with its own.
    ''' </summary>
    Public Overridable ReadOnly Property TypSnapu As Type
        Get
            Return GetType(SnapPrehladBase)
        End Get
    End Property

    Public Overridable ReadOnly Property TypDashu As Type
        Get
            Return GetType(DashPrehladBase)
        End Get
    End Property

    Public Overridable ReadOnly Property TypReportu As Type
        Get
            Return GetType(ReportPrehladBase)
        End Get
    End Property

    Public Overridable ReadOnly Property TypRpt As Type
        Get
            Return GetType(rptData)
        End Get
    End Property

    Public Overridable ReadOnly Property TypHromadnejZmeny As Type
        Get
            Return GetType(HromadnaZmena)
        End Get
    End Property

    ''' <summary>
    ''' Nazov must not be Nothing. A missing name returns Nothing rather than throwing.
    ''' </summary>
    Public Function GetSunRepository(ByVal Nazov As String) As Object
        If Not SunRepository.ContainsKey(Nazov.ToString.ToLower) Then
            Return Nothing
        End If
        Return SunRepository(Nazov.ToString.ToLower)
    End Function

    ''' <summary>
    ''' The first object stored under a name wins. Set(a, "X") followed by Set(b, "x") keeps a,
    ''' ignores b and returns a.
    ''' </summary>
    Public Function SetSunRepository(ByVal lobject As Object, ByVal Nazov As String) As Object
        If Not SunRepository.ContainsKey(Nazov.ToString.ToLower) Then
            SunRepository.Add(Nazov.ToString.ToLower, lobject)
        End If
        Return SunRepository(Nazov.ToString.ToLower)
    End Function

    ''' <summary>
    ''' The base version applies no limit and always returns True.
    ''' </summary>
    Public Overridable Function LicenciaPocet(uow As UnitOfWorkSun, ByVal lTableType As Type,
                                                  NazovProperty As String, form As _frmEditDetail,
                                                  DemoNazovProperty As String, DemoPocet As Integer, Optional kriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Creates, without acquiring it (initiallyOwned False), a mutex named from a fixed prefix plus
    ''' the application type's enum name, so each application type gets its own mutex. It needs
    ''' oAppWin set and only resets AplicationIsRuning.
    ''' </summary>
    Public Sub CheckMutex()
        AplicationIsRuning = False
        objMutex = New System.Threading.Mutex(False, "OBNEDOR_NET_APP_MUTEX" + oAppWin.AplikaciaData.SpolocneAppBase.Typ.ToString)

    End Sub
End Class
''' <summary>
''' Empty type that the Infos property creates lazily.
''' </summary>
Public Class InfoObject
End Class
''' <summary>
''' Plain bag of print and export parameters. Only CestaPreGenerovaniePDF starts as String.Empty;
''' every other field starts at its type's default.
''' </summary>
Public Class paramPreTlacak
    Public coRobit As eTypCoTlacak
    Public CoeAkeZaznamyGridu As eAkeZaznamyGridu
    Public AkuVlastnuZostavu As String
    Public PocetKopii As Short
    Public ZjednotitKopie As Boolean
    Public DataTables As System.Data.DataSet
    Public oTypExportuRpt As TypExportuRpt
    Public ObjectKonkretnejTlace As XPObjectObneDor
    Public ListExportovanychSuborov As List(Of ExportTlacObj)
    Public PrefixUserDir As String
    Public RozhodovaciParameter As Integer
    Public Tlaciaren As String
    Public NazovSuboru As String
    Public Adresar As String
    Public CestaPreGenerovaniePDF As String = String.Empty
    Public OtvaratExportTlace As Boolean
End Class
