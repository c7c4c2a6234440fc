' Specializes the application window layer for EcoSun. It starts optional devices, routes print
' requests to the module bridges of mostikyWinEcosun or to CRM/CMMS print objects, sends mail from
' grid selections, and maps persistent types to their edit and grid forms. InicializujData runs
' the data conversion with progress events and then lets the base class finish start-up.
' RemoteForceInit drops a remote branch database and rebuilds it from its central one, but only
' after a chain of checks. Several helpers open short-lived AplikaciaDataEcosun objects on another
' connection, read tNastaveniaGlobal.VerziaDat and dispose them again, and comparing these
' versions decides which steps may go ahead.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class AplikaciaWinEcoSun
    Inherits AplikaciaWin

    ''' <summary>
    ''' Created in the constructor from the same AplikaciaData and disposed in Dispose before the
    ''' base class is disposed.
    ''' </summary>
    Public ManageTimersEcoSun As EcoSunTimers

    Private OutlookAplikacia As Microsoft.Office.Interop.Outlook._Application

    ''' <summary>
    ''' Set once Dispose has run, so a second call skips disposing the timers and the base class
    ''' again.
    ''' </summary>
    Private disposedValue As Boolean

    ''' <summary>
    ''' When PodpisatWacom is on, a local PodpisovanieWacom object is made with the key string and
    ''' its backlight is switched off or on according to VypnutPodsvietenieWacom. The base
    ''' initialization runs afterwards in both cases and its result is returned.
    ''' </summary>
    Public Overrides Function InicializujDalsieObjekty() As Boolean
        If AplikaciaData.NastaveniaFw.Global.PodpisatWacom Then
            Dim lSig As String = "WACOM_SDK_LICENSE_PLACEHOLDER"
            Dim ciMan As ObneDor.Fw.Data.PodpisovanieWacom = New ObneDor.Fw.Data.PodpisovanieWacom(lSig)

            If AplikaciaData.NastaveniaFw.Global.VypnutPodsvietenieWacom Then
                ciMan.VypnutPodsvietenie()
            Else
                ciMan.ZapnutPodsvietenie()
            End If
        End If
        Return MyBase.InicializujDalsieObjekty()
    End Function


    ''' <summary>
    ''' DirectCast throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun; the
    ''' constructor accepts only that type for the data object.
    ''' </summary>
    Public ReadOnly Property AplikaciaDataEcoSun As AplikaciaDataEcosun
        Get
            Return DirectCast(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property
    ''' <summary>SelneRix spelling of AplikaciaDataEcoSun (the SelneRix files call it so).</summary>
    Public ReadOnly Property AplikaciaDataSelneRix As AplikaciaDataEcosun
        Get
            Return AplikaciaDataEcoSun
        End Get
    End Property


    ''' <summary>
    ''' Expects obdotyp as semicolon-separated text whose third field is an application type number;
    ''' with fewer than three fields the text comes back unchanged.
    ''' DataSpolfunEcoSun.ZmenAplikaciuAkTreba may map that type to another one, and then the text
    ''' ";old" is replaced by ";new", for example "A;B;3" mapped from 3 to 7 becomes "A;B;7". CInt
    ''' throws when the third field is not numeric.
    ''' </summary>
    Public Overrides Function ZmenAplikaciuAkTreba(obdotyp As String) As String
        Call MyBase.ZmenAplikaciuAkTreba(obdotyp)
        Dim uLicencie As tLicencie = AplikaciaDataEcoSun.Licencie
        Dim prekresluj As Boolean = False

        Dim i As String() = obdotyp.Split(";"c)
        If i.Length < 3 Then
            Return obdotyp
        End If
        Dim typAp As ObneDor.Fw.Base.eAplikaciaTyp = CInt(obdotyp.Split(";"c)(2))
        Dim typAp2 As ObneDor.Fw.Base.eAplikaciaTyp = DataSpolfunEcoSun.ZmenAplikaciuAkTreba(typAp, AplikaciaDataEcoSun)
        If typAp2 <> typAp Then obdotyp = obdotyp.Replace(";" + CInt(typAp).ToString, ";" + CInt(typAp2).ToString)

        Return obdotyp
    End Function
    ''' <summary>
    ''' Routes by the forced type, not by the current ROT application. Only pam, pu, MELVAVEL and
    ''' fenrevel have a bridge here, and any other forced value returns without opening anything.
    ''' AkaVolbaDef 0 means "use the panel's defVolbaTlacak": with 0 and a panel default of 4 the
    ''' bridge gets 4, with 0 and no panel it gets 0, and a nonzero AkaVolbaDef such as 2 is passed
    ''' unchanged.
    ''' </summary>
    Public Overrides Sub VolajTlacak(lpanel As uPanelGrid, AkaVolbaDef As Integer, lparamPreTlacak As paramPreTlacak, VynutenyTypAplikacie As ObneDor.Fw.Base.eAplikaciaTyp)
        Dim danStr As Integer = 0
        If lpanel IsNot Nothing Then danStr = lpanel.defVolbaTlacak
        If VynutenyTypAplikacie = ObneDor.Fw.Base.eAplikaciaTyp.pam Then
            mostikyWinEcosun.Instance.MostikPam.SpustiTlacak(Me, IIf(AkaVolbaDef = 0, danStr, AkaVolbaDef), lpanel, lparamPreTlacak, VynutenyTypAplikacie)
            Return
        ElseIf VynutenyTypAplikacie = ObneDor.Fw.Base.eAplikaciaTyp.pu Then
            mostikyWinEcosun.Instance.MostikPu.SpustiTlacak(Me, IIf(AkaVolbaDef = 0, danStr, AkaVolbaDef), lpanel, lparamPreTlacak, VynutenyTypAplikacie)
            Return
        ElseIf VynutenyTypAplikacie = ObneDor.Fw.Base.eAplikaciaTyp.MELVAVEL Then
            mostikyWinEcosun.Instance.MostikMelvavel.SpustiTlacak(Me, IIf(AkaVolbaDef = 0, danStr, AkaVolbaDef), lpanel, lparamPreTlacak, VynutenyTypAplikacie)
            Return
        ElseIf VynutenyTypAplikacie = ObneDor.Fw.Base.eAplikaciaTyp.fenrevel Then
            mostikyWinEcosun.Instance.MostikFenrevel.SpustiTlacak(Me, IIf(AkaVolbaDef = 0, danStr, AkaVolbaDef), lpanel, lparamPreTlacak, VynutenyTypAplikacie)
            Return
        End If

    End Sub
    ''' <summary>
    ''' Uses the same option rule as the overload above, but the branch comes from
    ''' AplikaciaData.ROT.Aplikacia and that same value is handed to the bridge. Apart from the
    ''' bridges, Crm and Wcrm go to SpustiTlacakCrm with lnechcemOblubene False and CMMS goes to
    ''' SpustiTlacakCmms. Application types not listed here open nothing.
    ''' </summary>
    Public Overrides Sub VolajTlacak(lpanel As uPanelGrid, AkaVolbaDef As Integer, lparamPreTlacak As paramPreTlacak)
        Dim danStr As Integer = 0
        If lpanel IsNot Nothing Then danStr = lpanel.defVolbaTlacak
        If AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.pam Then
            mostikyWinEcosun.Instance.MostikPam.SpustiTlacak(Me, IIf(AkaVolbaDef = 0, danStr, AkaVolbaDef), lpanel, lparamPreTlacak, AplikaciaData.ROT.Aplikacia)
            Return
        ElseIf AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.pu Then
            mostikyWinEcosun.Instance.MostikPu.SpustiTlacak(Me, IIf(AkaVolbaDef = 0, danStr, AkaVolbaDef), lpanel, lparamPreTlacak, AplikaciaData.ROT.Aplikacia)
            Return
        ElseIf AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.ju Then
            mostikyWinEcosun.Instance.MostikJu.SpustiTlacak(Me, IIf(AkaVolbaDef = 0, danStr, AkaVolbaDef), lpanel, lparamPreTlacak, AplikaciaData.ROT.Aplikacia)
            Return
        ElseIf AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.MELVAVEL Then
            mostikyWinEcosun.Instance.MostikMelvavel.SpustiTlacak(Me, IIf(AkaVolbaDef = 0, danStr, AkaVolbaDef), lpanel, lparamPreTlacak, AplikaciaData.ROT.Aplikacia)
            Return
        ElseIf AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.fenrevel Then
            mostikyWinEcosun.Instance.MostikFenrevel.SpustiTlacak(Me, IIf(AkaVolbaDef = 0, danStr, AkaVolbaDef), lpanel, lparamPreTlacak, AplikaciaData.ROT.Aplikacia)
            Return
        ElseIf AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.cashbox Then
            mostikyWinEcosun.Instance.MostikFenrevel.SpustiTlacak(Me, IIf(AkaVolbaDef = 0, danStr, AkaVolbaDef), lpanel, lparamPreTlacak, AplikaciaData.ROT.Aplikacia)
            Return
        ElseIf AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.Crm Or AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.Wcrm Then
            SpustiTlacakCrm(Me, IIf(AkaVolbaDef = 0, danStr, AkaVolbaDef), lpanel, lparamPreTlacak, False)
            Return
        ElseIf AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.CMMS Then
            SpustiTlacakCmms(Me, IIf(AkaVolbaDef = 0, danStr, AkaVolbaDef), lpanel, lparamPreTlacak)
            Return
        Else
            If AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.Vtz Then
                mostikyWinEcosun.Instance.MostikVtz.SpustiTlacak(Me, IIf(AkaVolbaDef = 0, danStr, AkaVolbaDef), lpanel, lparamPreTlacak, AplikaciaData.ROT.Aplikacia)
                Return
            End If

            If AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.ESC Then
                mostikyWinEcosun.Instance.MostikEsc.SpustiTlacak(Me, IIf(AkaVolbaDef = 0, danStr, AkaVolbaDef), lpanel, lparamPreTlacak, AplikaciaData.ROT.Aplikacia)
                Return
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds EcoSun print parameters for the panel and wraps them in a TlacakObjektCmms with the
    ''' chosen option and any custom report; the ?. passes Nothing when lparamPreTlacak itself is
    ''' Nothing. TlacakForm then decides what to print. NeprepinajNic is set before RozhodniCoTlacak
    ''' so the call sees it, and the form is disposed as soon as that call returns, so nothing may
    ''' use it afterwards.
    ''' </summary>
    Sub SpustiTlacakCmms(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, kohoRozbalit As Integer, lodkazPanelu As uPanelGrid, lparamPreTlacak As paramPreTlacak)
        Dim lparamTlacak As TlacakParametre = New TlacakParametreEcoSun(lodkazPanelu, lAplikaciaWin)
        Dim lTlacakObjekt As TlacakObjekt = New TlacakObjektCmms(lparamTlacak, kohoRozbalit, lparamPreTlacak?.AkuVlastnuZostavu, lAplikaciaWin)
        Dim TlacakF As TlacakForm = New TlacakForm(lAplikaciaWin, lTlacakObjekt)
        TlacakF.oParamPreTlacak = lparamPreTlacak
        TlacakF.NeprepinajNic = True
        TlacakF.RozhodniCoTlacak()
        TlacakF.Dispose()
    End Sub
    ''' <summary>
    ''' Follows the same sequence as SpustiTlacakCmms with a TlacakObjektCrm. lnechcemOblubene goes
    ''' to the TlacakForm constructor, and VolajTlacak always passes False.
    ''' </summary>
    Sub SpustiTlacakCrm(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, kohoRozbalit As Integer, lodkazPanelu As uPanelGrid, lparamPreTlacak As paramPreTlacak, lnechcemOblubene As Boolean)
        Dim lparamTlacak As TlacakParametre = New TlacakParametreEcoSun(lodkazPanelu, lAplikaciaWin)
        Dim lTlacakObjekt As TlacakObjekt = New TlacakObjektCrm(lparamTlacak, kohoRozbalit, lparamPreTlacak?.AkuVlastnuZostavu, lAplikaciaWin)
        Dim TlacakF As TlacakForm = New TlacakForm(lAplikaciaWin, lTlacakObjekt, lnechcemOblubene)

        TlacakF.oParamPreTlacak = lparamPreTlacak
        TlacakF.NeprepinajNic = True
        TlacakF.RozhodniCoTlacak()
        TlacakF.Dispose()
    End Sub
    ''' <summary>
    ''' MyBase.New must come first in a Visual Basic constructor, so the timer manager is built only
    ''' after the base class has the data object. ecoSunServices may be Nothing and is handed to
    ''' EcoSunTimers as it is.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaDataEcosun, lSpolocneAppWinEcoSun As ObneDor.Fw.Win.SpolocneAppWin, Optional ecoSunServices As IEcoSunServices = Nothing)
        MyBase.New(lAplikaciaData, lSpolocneAppWinEcoSun)
        ManageTimersEcoSun = New EcoSunTimers(AplikaciaData, Me, ecoSunServices)
    End Sub
    ''' <summary>
    ''' Appends exactly one entry per object, whatever NajdiMail returns for it, so the mail list
    ''' keeps one entry per processed row.
    ''' </summary>
    Private Sub PridelHodnotyPriemale(Items As List(Of String), ByRef lSunObjekt As XPObjectObneDor)

        Dim aLem As String = String.Empty


        aLem = AplikaciaData.NajdiMail(lSunObjekt, True)
        Items.Add(aLem)
    End Sub

    ''' <summary>
    ''' Collects one mail per selected row, or the mail of the focused row when nothing is selected,
    ''' and opens the CRM mail window with them in plain-text format. Only the last object read from
    ''' the grid is passed as the related object, and uzivatel stays empty.
    ''' </summary>
    Public Overrides Function PosliNovyEmailCRM(lGridView As GridView) As Boolean
        Dim Items As List(Of String) = New List(Of String)
        Dim aObj As ObneDor.Fw.Data.XPObjectObneDor = Nothing
        Dim uzivatel As String = String.Empty
        If lGridView.SelectedRowsCount > 0 Then
            For Each riadok As Integer In lGridView.GetSelectedRows
                aObj = lGridView.GetRow(riadok)
                Me.PridelHodnotyPriemale(Items, aObj)
            Next
        Else
            aObj = lGridView.GetRow(lGridView.FocusedRowHandle)
            Me.PridelHodnotyPriemale(Items, aObj)
        End If
        Me.SpolocneAppWin.posielanieEmailuCrmOknom(aObj, String.Empty, String.Empty, Items, Nothing, String.Empty, eMailyFormatTela.Plain, uzivatel)


    End Function
    ''' <summary>
    ''' Returns False without sending when the applicable NovyEmailOutlookom setting is off.
    ''' Otherwise it returns True even when opening the mail failed and only a warning was shown.
    ''' </summary>
    Public Overrides Function PosliNovyEmailOutlookom(lGridView As GridView, Bcc As Boolean) As Boolean
        Dim uNastUzivatela As tNastaveniaEcoSunUzivatel = Me.AplikaciaDataEcoSun.Nastavenia.Uzivatel
        Dim uNastGlobal As tNastaveniaEcoSunGlobal = Me.AplikaciaDataEcoSun.Nastavenia.Global
        ' VratSposob resolves the send method from user and global mail settings. For mapiExtern
        ' the global WebNovyEmailOutlookom flag decides whether to continue; for every other
        ' method the user's NovyEmailOutlookom flag decides.
        Dim aSposobOdoslania As ObneDor.Fw.Base.eMailySposobOdoslania = MailySposobOdoslaniaHelper.VratSposob(eMailySposobOdoslania.sas, uNastUzivatela.SpolocneMailNastavenie, uNastUzivatela.MailySposob, uNastGlobal.WebMailySposob, uNastUzivatela.MailySposobSys)
        Dim aNovyEmailOutlookom As Boolean = If(aSposobOdoslania = eMailySposobOdoslania.mapiExtern, uNastGlobal.WebNovyEmailOutlookom, uNastUzivatela.NovyEmailOutlookom)
        If Not aNovyEmailOutlookom Then Return False
        Dim aAdresyList As List(Of String) = New List(Of String)
        Dim lObjekt As List(Of Object) = New List(Of Object)
        Dim aAdresy As String
        Dim lFromAdresy, lBCC As String
        ' Mails and their row objects are gathered in two parallel lists: one mail and one object
        ' per selected row, or one of each for the focused row when nothing is selected.
        If lGridView.SelectedRowsCount > 0 Then

            For Each riadok As Integer In lGridView.GetSelectedRows
                Dim lObj As ObneDor.Fw.Data.XPObjectObneDor

                lObj = lGridView.GetRow(riadok)
                Me.PridelHodnotyPriemale(aAdresyList, lObj)
                lObjekt.Add(lObj)

            Next
        Else
            Dim lObj As ObneDor.Fw.Data.XPObjectObneDor

            lObj = lGridView.GetRow(lGridView.FocusedRowHandle)
            Me.PridelHodnotyPriemale(aAdresyList, lObj)
            lObjekt.Add(lObj)
        End If
        ' The mails are joined with semicolons, so rows with mails A and B give "A;B". With Bcc
        ' the joined text goes only to the blind-copy argument, otherwise only to the first
        ' recipient argument, and the other one stays empty.
        aAdresy = String.Join(";", aAdresyList.ToArray)
        lFromAdresy = String.Empty
        lBCC = String.Empty
        If Bcc Then
            lBCC = aAdresy
        Else
            lFromAdresy = aAdresy
        End If

        ' defaultApp and mapiExtern go through MailyEcoSun.PosliVratVysledok as an HTML message
        ' with no attachments. Its result pair carries success in Item1 and a message in Item2,
        ' and that message is shown in the warning on failure. Any other method hands the
        ' addresses and the row objects to PrehladavanieOutlokuEcoSun.Posli.
        If aSposobOdoslania = Fw.Base.eMailySposobOdoslania.defaultApp OrElse aSposobOdoslania = eMailySposobOdoslania.mapiExtern Then
            Dim aOdoslane = MailyEcoSun.PosliVratVysledok(lFromAdresy, String.Empty, lBCC, String.Empty, String.Empty, Fw.Base.eMailyFormatTela.html, aSposobOdoslania, New System.IO.FileInfo() {})
            If Not aOdoslane.Item1 Then Info.Vystraha(New String() {"Správu nie je možné otvoriť v novom Outlooku.", aOdoslane.Item2})
            Return True
        Else
            Dim ppp As PrehladavanieOutlokuEcoSun = New PrehladavanieOutlokuEcoSun(Me.AplikaciaDataEcoSun)
            ppp.Posli(lFromAdresy, lBCC, lBCC, lObjekt)
            Return True
        End If

    End Function



    ''' <summary>
    ''' Closes the base application first, then disposes the object returned by Fiscal(True); the ?.
    ''' skips Dispose when Fiscal returns Nothing.
    ''' </summary>
    Public Overrides Sub Koniec(Optional Prehlasenie As Boolean = False)
        MyBase.Koniec(Prehlasenie)
        AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Fiscal(True)?.Dispose()
    End Sub

    ''' <summary>
    ''' The order of steps matters. The central version is checked before anything touches a remote
    ''' branch at version 0, and the year list and enabled modules are loaded before the conversion.
    ''' The conversion runs before the base initialization, and InicializujEditForm runs just before
    ''' the base call. WriteLogGlobal and NoThreadSettings are changed only while this runs and are
    ''' set back at the end.
    ''' </summary>
    Public Overrides Sub InicializujData(coSpust As EcoSpustit, vymazkonstrain As Boolean, Optional AplikaciaDataRok As AplikaciaData = Nothing, Optional naplnenieCiselnikov As eNaplnenieCiselnikov = eNaplnenieCiselnikov.Ziadne)
        ' Without an explicit data object the window's own AplikaciaData is initialized;
        ' VytvorRemoteData passes Nothing to take this path for its temporary window.
        If AplikaciaDataRok Is Nothing Then AplikaciaDataRok = AplikaciaData
        Dim adata As AplikaciaDataEcosun = AplikaciaDataRok
        ' A remote branch at data version 0 is treated as a first start.
        ' OverVerziuCentralyPredPrvymZapnutim throws when the central cannot be reached, its login
        ' fails or its version differs, so no conversion starts against a mismatched central.
        If adata.AktualneSDatoveProstredie.JeRemote AndAlso adata.AktualnaVerziaDat = 0 Then OverVerziuCentralyPredPrvymZapnutim(adata)
        adata.ZmenaStlpcovTypePam()
        Dim lKonverzie As KonverzieEcosun = New KonverzieEcosun(adata, coSpust)
        lKonverzie.SpustitVymazReKey = vymazkonstrain
        ' The wait screen appears only when a conversion is due: either the data is older than
        ' needed, for example 118 against 120, or a conversion was requested with
        ' VyziadanaKonverzia = 1. The call at the end of the method closes it in every case.
        If (lKonverzie.AktualnaVerziaDat < lKonverzie.PotrebnaVerzia) Or (adata.SpolocneAppData.VyziadanaKonverzia = 1) Then
            SpolFun.WaitForStartApp(True, "Pripravuje sa konverzia dát", "ČP", Nothing, Nothing, False)
        End If
        Fw.Data.GlobalData.WriteLogGlobal = False
        ' The previous NoThreadSettings value is kept here and written back after the base
        ' initialization; until then it is forced to True.
        Dim defaultVysOsobnePozadovky As Boolean = adata.SpolocneAppData.NoThreadSettings
        adata.SpolocneAppData.NoThreadSettings = True
        Call SpolocneAppDataEcoSun.NaplnZoznamRokov(New UnitOfWorkEcoSun(adata), adata)
        Call DataLicencie.NastavModulyApp(adata, adata.Licencie, True)
        ' Progress events are attached only around Konvertuj. RemoveHandler with a new delegate to
        ' the same shared method detaches the one added here, because delegates to the same method
        ' compare equal.
        AddHandler lKonverzie.AktualizujProgress, New Fw.Data.Konverzie.AktualizujProgressEventHandler(AddressOf AplikaciaWin.AktualizujProgress)
        AddHandler lKonverzie.AktualizujProgressSQL, New Fw.Data.Konverzie.AktualizujProgressSQLEventHandler(AddressOf AplikaciaWin.AktualizujProgressSQL)
        ' MalKonverziu is set before Konvertuj, so it is True even when the conversion finds
        ' nothing to do.
        Me.MalKonverziu = True
        lKonverzie.Konvertuj(naplnenieCiselnikov)
        RemoveHandler lKonverzie.AktualizujProgress, New Fw.Data.Konverzie.AktualizujProgressEventHandler(AddressOf AplikaciaWin.AktualizujProgress)
        RemoveHandler lKonverzie.AktualizujProgressSQL, New Fw.Data.Konverzie.AktualizujProgressSQLEventHandler(AddressOf AplikaciaWin.AktualizujProgressSQL)
        InicializujEditForm()
        MyBase.InicializujData(coSpust, vymazkonstrain, adata, naplnenieCiselnikov)

        lKonverzie.Dispose()
        Fw.Data.GlobalData.WriteLogGlobal = True

        ' The file named by GetKonverzDat is removed after the run if it exists, so it is not
        ' there at the next start.
        Dim aFileKonves As String = adata.GetKonverzDat
        If My.Computer.FileSystem.FileExists(aFileKonves) Then My.Computer.FileSystem.DeleteFile(aFileKonves)
        adata.SpolocneAppData.NoThreadSettings = defaultVysOsobnePozadovky
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
    End Sub

    ''' <summary>
    ''' Asks for confirmation through a yes/no dialog. RemoteForceInitCore takes the question as a
    ''' function, which keeps the confirmation step separate from the reset logic.
    ''' </summary>
    Public Overrides Function RemoteForceInit(prostredie As tDatoveProstredie, connectionStringDatovychProstredi As String, Optional predZmazanim As Action = Nothing) As Boolean
        Return RemoteForceInitCore(prostredie, connectionStringDatovychProstredi, Function(sprava As String) Info.Yn(True, sprava), predZmazanim)
    End Function

    ''' <summary>
    ''' Every guard throws before anything is deleted. The environment must be remote with a
    ''' central, use MSSQL, MySQL or SQLite, pass OverNastavenieVytvorenia, not be the database
    ''' currently open and not share its database key with another environment, and its central must
    ''' have the version the application needs. Only then is the user asked, and a refusal returns
    ''' False with nothing changed. After deletion the branch is rebuilt from scratch and must end
    ''' at the central's version.
    ''' </summary>
    Private Function RemoteForceInitCore(prostredie As tDatoveProstredie, connectionStringDatovychProstredi As String, potvrdenie As Func(Of String, Boolean), predZmazanim As Action) As Boolean
        If prostredie Is Nothing OrElse Not prostredie.JeRemote OrElse prostredie.RemoteProstredie Is Nothing Then
            Throw New RemoteInitException("Vybrané dátové prostredie nie je vzdialená prevádzka.")
        End If
        If prostredie.XpoProvider <> eXPOProviders.Ms_SQL AndAlso prostredie.XpoProvider <> eXPOProviders.MySql AndAlso Not prostredie.XpoProvider = eXPOProviders.SQLite Then
            Throw New NotSupportedException("Reset databázy podporuje len MSSQL, MySQL a SQLite.")
        End If

        Fw.Data.RemoteDatabazaReset.OverNastavenieVytvorenia(prostredie)
        ' The open database is recognised by a logged-in user together with an active environment
        ' whose Oid equals the one being reset.
        If AplikaciaData.AktualnyUzivatel IsNot Nothing AndAlso AplikaciaData.AktualneDatoveProstredie IsNot Nothing AndAlso AplikaciaData.AktualneDatoveProstredie.Oid = prostredie.Oid Then
            Throw New RemoteInitException("Otvorenú databázu prevádzky nie je možné resetovať. Spustite reset z prihlasovacieho okna alebo z iného dátového prostredia.")
        End If

        ' Two environment records of the same provider pointing at one database would both lose
        ' their data. Keys are compared case-insensitively, and records with a blank Databaza are
        ' skipped.
        Dim kluc As String = Fw.Data.RemoteDatabazaReset.KlucDatabazy(prostredie)
        For Each ine As tDatoveProstredie In New XPCollectionSun(Of tDatoveProstredie)(prostredie.Session)
            If ine.Oid <> prostredie.Oid AndAlso ine.XpoProvider = prostredie.XpoProvider AndAlso Not String.IsNullOrWhiteSpace(ine.Databaza) AndAlso String.Equals(Fw.Data.RemoteDatabazaReset.KlucDatabazy(ine), kluc, StringComparison.OrdinalIgnoreCase) Then
                Throw New RemoteInitException("Rovnakú databázu používa aj iné dátové prostredie. Reset je zastavený.")
            End If
        Next

        Dim centrala As tDatoveProstredie = prostredie.RemoteProstredie
        ' OverCentraluPreReset also validates the stored central login, so a bad login stops the
        ' reset here. For example, a central at 120 with an application needing 121 throws before
        ' the user is asked.
        Dim verziaCentrali As Integer = OverCentraluPreReset(prostredie)
        Dim potrebnaVerzia As Integer = CType(AplikaciaDataEcoSun, AplikaciaData).SpolocneAppData.PotrebnaVerziaDat
        If verziaCentrali <> potrebnaVerzia Then
            Throw New RemoteInitException($"Centrála má verziu dát {verziaCentrali}, aplikácia vyžaduje verziu {potrebnaVerzia}. Najprv zosúlaďte verzie.")
        End If

        ' Used only for the confirmation text; -1 means the branch version could not be read and
        ' is shown as "nedostupná".
        Dim verziaPredResetom As Integer = VratVerziuPreReset(prostredie)
        Dim poznamka As String = If(verziaPredResetom < 0, "nedostupná", verziaPredResetom.ToString)
        If Not potvrdenie($"Odstrániť celú databázu prevádzky {prostredie.Nazov} a hneď ju vytvoriť nanovo podľa centrály {centrala.Nazov}? Verzia prevádzky: {poznamka}; verzia centrály: {verziaCentrali}. Všetky súčasné údaje prevádzky sa stratia.") Then Return False
        ' predZmazanim runs only after the user agreed and before the database is dropped; it is
        ' skipped when the user refuses.
        If predZmazanim IsNot Nothing Then predZmazanim.Invoke()

        Fw.Data.RemoteDatabazaReset.ZmazDatabazu(prostredie, connectionStringDatovychProstredi)
        ' The environment record lives in prostredie.Session, not in the dropped database.
        ' Resetting VerziaDat to 0 and committing makes the record match the empty database before
        ' VytvorRemoteData builds it.
        prostredie.VerziaDat = 0
        DirectCast(prostredie.Session, UnitOfWorkSun).CommitChanges()
        VytvorRemoteData(prostredie, connectionStringDatovychProstredi)

        ' An unreadable branch gives -1 and also ends in this exception whenever the central
        ' reports any other version.
        Dim verziaPrevadzky As Integer = VratVerziuPreReset(prostredie)
        If verziaPrevadzky <> verziaCentrali Then
            Throw New RemoteInitException($"Po prvotnom vytvorení má prevádzka verziu {verziaPrevadzky}, centrála verziu {verziaCentrali}.")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Turns a timeout or a RemoteInitException from the central check into a plain Exception whose
    ''' message starts with ZobrazPozorNamiestoErrorASchovajStacktrace, keeping the original as the
    ''' inner exception; other exception types pass through unchanged. A version mismatch raises the
    ''' same kind of exception, with instructions on how to continue.
    ''' </summary>
    Private Sub OverVerziuCentralyPredPrvymZapnutim(dataPrevadzky As AplikaciaDataEcosun)
        Dim verziaCentrali As Integer
        Try
            verziaCentrali = OverCentraluPreReset(dataPrevadzky.AktualneDatoveProstredie)
        Catch ex As TimeoutException
            Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Zlyhala komunikácia s centrálou. Overte pripojenie", ex)
        Catch ex As RemoteInitException
            Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & ex.Message, ex)
        End Try

        Dim potrebnaVerzia As Integer = dataPrevadzky.SpolocneAppData.PotrebnaVerziaDat
        If verziaCentrali <> potrebnaVerzia Then
            Dim sprava As String = $"Prvotné vytvorenie vzdialenej prevádzky sa zastavilo. Verzia dát centrály: {verziaCentrali}; verzia potrebná pre prevádzku: {potrebnaVerzia}. Najprv zosúlaďte verziu EcoSunu a dát na centrále. Potom v číselníku dátových prostredí vyberte prevádzku a cez Funkcie -> Vzdialená prevádzka spustite funkciu Vynútiť prvotné vytvorenie databázy prevádzky podľa centrály."
            Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & sprava)
        End If
    End Sub

    ''' <summary>
    ''' Opens a throw-away FwData connection to the central with SchemaAlreadyExists, so nothing is
    ''' created there. It requires, in order: a stored login name, a tNastaveniaGlobal row, a
    ''' tNastaveniaEcoSunGlobal with VlastnaOrganizacia, and a tUzivatel whose LoginMeno matches and
    ''' whose Heslo equals the stored RemoteHeslo. It returns the central data version, and both
    ''' Using blocks dispose the session and data object on every exit, throws included.
    ''' </summary>
    Private Function OverCentraluPreReset(prostredie As tDatoveProstredie) As Integer
        If String.IsNullOrWhiteSpace(prostredie.RemoteLoginMeno) Then Throw New RemoteInitException("Prevádzka nemá uložené prihlasovacie meno na centrálu.")
        Using lAplikaciaData As AplikaciaDataEcosun = New AplikaciaDataEcosun(Fw.Base.eAplikaciaTyp.FwData, New SpolocneAppDataEcoSun)
            lAplikaciaData.NastavDefaultDataLayerSun(Fw.Data.ConnectionSun.DajConnectionString(prostredie.RemoteProstredie), DevExpress.Xpo.DB.AutoCreateOption.SchemaAlreadyExists)
            Using lSession As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
                ' FindObject with Nothing as criteria returns the first such object, or Nothing
                ' when there is none.
                Dim [global] As tNastaveniaGlobal = lSession.FindObject(Of tNastaveniaGlobal)(Nothing)
                If [global] Is Nothing Then Throw New RemoteInitException("Centrála nemá nastavenú verziu dát.")

                Dim ecoSunaGlobal As tNastaveniaEcoSunGlobal = lSession.FindObject(Of tNastaveniaEcoSunGlobal)(Nothing)
                If ecoSunaGlobal Is Nothing OrElse ecoSunaGlobal.VlastnaOrganizacia Is Nothing Then Throw New RemoteInitException("Centrála nemá nastavenú vlastnú organizáciu potrebnú na prvotnú synchronizáciu.")

                Dim uzivatel As tUzivatel = lSession.FindObject(Of tUzivatel)(CriteriaOperator.Parse($"{NameOf(tUzivatel.LoginMeno)} = ?", prostredie.RemoteLoginMeno))
                ' Passwords compare ordinally, so case matters, and Nothing on either side is
                ' treated as an empty string, so two missing passwords count as equal.
                If uzivatel Is Nothing OrElse Not String.Equals(If(uzivatel.Heslo, String.Empty), If(prostredie.RemoteHeslo, String.Empty), StringComparison.Ordinal) Then Throw New RemoteInitException("Uložené prihlasovacie údaje na centrálu nie sú platné.")
                Return [global].VerziaDat
            End Using
        End Using
    End Function


    ''' <summary>
    ''' Reads the branch's own data version the same way but never throws: any failure to connect or
    ''' read, and a missing tNastaveniaGlobal row, give -1.
    ''' </summary>
    Private Function VratVerziuPreReset(prostredie As tDatoveProstredie) As Integer
        Try
            Using lAplikaciaData As AplikaciaDataEcosun = New AplikaciaDataEcosun(Fw.Base.eAplikaciaTyp.FwData, New SpolocneAppDataEcoSun)
                lAplikaciaData.NastavDefaultDataLayerSun(Fw.Data.ConnectionSun.DajConnectionString(prostredie), DevExpress.Xpo.DB.AutoCreateOption.SchemaAlreadyExists)
                Using lSession As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
                    Dim [global] As tNastaveniaGlobal = lSession.FindObject(Of tNastaveniaGlobal)(Nothing)
                    Return If([global] Is Nothing, -1, [global].VerziaDat)
                End Using
            End Using
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Builds a temporary data and window pair for the new branch database. DatabaseAndSchema lets
    ''' the data layer create the database and its tables, and DataVytvor fills the initial data.
    ''' The pair is then wired to a new AplikaciaMainEcoSun and one shared ROTDict before
    ''' InicializujData runs the conversions as the system administrator of the new database.
    ''' </summary>
    Private Sub VytvorRemoteData(prostredie As tDatoveProstredie, connectionStringDatovychProstredi As String)
        Dim lAplikaciaData As AplikaciaDataEcosun = Nothing
        Dim lAplikaciaWin As AplikaciaWinEcoSun = Nothing
        Try
            lAplikaciaData = New AplikaciaDataEcosun(Fw.Base.eAplikaciaTyp.FwData, New SpolocneAppDataEcoSun)

            Dim sDatProstredie As ObneDor.Fw.Data.sDatoveProstredie = New ObneDor.Fw.Data.sDatoveProstredie
            Fw.Data.AplikaciaData.NaplnDatoveProstredie(sDatProstredie, prostredie, False)
            ' The sDatoveProstredie copy gets the connection string of the environments database,
            ' while the data layer below uses the branch's own connection string from
            ' DajConnectionString.
            sDatProstredie.ConnectionStringPreDatoveProstredie = connectionStringDatovychProstredi

            lAplikaciaData.AktualneSDatoveProstredie = sDatProstredie
            lAplikaciaData.AktualneDatoveProstredie = prostredie
            Dim lConnection As String = Fw.Data.ConnectionSun.DajConnectionString(prostredie)
            lAplikaciaData.SpolocneAppData.ConnectStringSun = lConnection
            lAplikaciaData.NastavDefaultDataLayerSun(lConnection, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
            ObneDor.Fw.Data.Inicializacia.DataVytvor(lAplikaciaData)

            lAplikaciaWin = New AplikaciaWinEcoSun(lAplikaciaData, New SpolocneAppWinEcoSun)
            Dim lAplikaciaMain As AplikaciaMainEcoSun = New AplikaciaMainEcoSun
            ' The data object's ROTDict becomes the dictionary of the main object and of the
            ' window, so all three share one instance; the data object also gets references back
            ' to the main object and the window.
            lAplikaciaMain.AddToDict(lAplikaciaData.StartRot, lAplikaciaWin)
            CType(lAplikaciaMain, ObneDor.Fw.Data.AplikaciaMainData).ROTDict = lAplikaciaData.ROTDict
            lAplikaciaWin.oAplikaciaMain = lAplikaciaMain
            lAplikaciaWin.ROTDict = CType(lAplikaciaMain, ObneDor.Fw.Data.AplikaciaMainData).ROTDict
            lAplikaciaData.oAplikaciaMainData = lAplikaciaMain
            lAplikaciaData.odkazAplikaciaWin = lAplikaciaWin

            Using lSession As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
                ' The administrator is looked up by TypUzivatel, not by name. Without one the
                ' build stops with RemoteInitException, still inside the Try, so the cleanup runs.
                lAplikaciaData.AktualnyUzivatel = lSession.FindObject(Of tUzivatel)(CriteriaOperator.Parse($"{NameOf(tUzivatel.TypUzivatel)} = ?", eTypUzivatel.SystemovaAdministracia))
                If lAplikaciaData.AktualnyUzivatel Is Nothing Then Throw New RemoteInitException("V novej databáze prevádzky chýba administrátor.")
                lAplikaciaWin.InicializujData(EcoSpustit.nic, False, Nothing, eNaplnenieCiselnikov.nedefinovane)
            End Using
        Finally
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
            If lAplikaciaWin IsNot Nothing Then
                lAplikaciaWin.Dispose()
            ElseIf lAplikaciaData IsNot Nothing Then
                lAplikaciaData.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The base synchronization runs first, then the EcoSun remote data initialization with
    ''' progress reporting. The progress bar is closed after the handler is detached, and Using
    ''' disposes the conversion object.
    ''' </summary>
    Public Overrides Sub SynchronizujRemote()
        Call MyBase.SynchronizujRemote()
        Using lKonverzie As KonverzieEcosun = New KonverzieEcosun(AplikaciaDataEcoSun, EcoSpustit.nic)
            AddHandler lKonverzie.AktualizujProgress, New Fw.Data.Konverzie.AktualizujProgressEventHandler(AddressOf AplikaciaWin.AktualizujProgress)
            lKonverzie.InicializaciaDatRemote(False)
            RemoveHandler lKonverzie.AktualizujProgress, New Fw.Data.Konverzie.AktualizujProgressEventHandler(AddressOf AplikaciaWin.AktualizujProgress)
            AplikaciaWin.ProgressBarClose()
        End Using

    End Sub



    ''' <summary>
    ''' disposedValue makes repeated calls harmless. The timers are disposed before the base class,
    ''' and the base is given True whatever disposing is.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)

        If Not Me.disposedValue Then
            If disposing Then
            End If

            Me.ManageTimersEcoSun.Dispose()
            MyBase.Dispose(True)
        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Checks the licence key with OverSpravnostKluca(False), records the daily tick in the licence
    ''' data and installs a new OnlineKontrola; the WinLicencie helper is disposed afterwards.
    ''' </summary>
    Protected Overrides Sub KontrolaLicencie()
        Using lLicences As WinLicencie = New WinLicencie(Me, Me.AplikaciaDataEcoSun.Licencie, Me.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia)

            lLicences.OverSpravnostKluca(False)
            lLicences.zapisTikDna(Me.AplikaciaDataEcoSun.Licencie)
            SpolocneAppWin.oOnlineKontrola = New ObneDor.Fw.Win.SpolocneAppWin.OnlineKontrola
        End Using
    End Sub

    ''' <summary>
    ''' Keeps one tPocitac per computer ID: an existing row is updated, otherwise a new one is
    ''' created in the same unit of work, so repeated starts on one machine add no rows. The name
    ''' and the first IPv4 and IPv6 addresses are refreshed, each address only when at least one
    ''' exists, and all changes are committed together.
    ''' </summary>
    Protected Overrides Sub ZapisPocitacHwInfo()
        Dim lpocitacID As String = Fw.Base.Systemove.VratPocitacID
        Using uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)
            Dim lPocitac As tPocitac = uow.FindObject(Of tPocitac)(CriteriaOperator.Parse("PocitacID = ?", lpocitacID))
            If lPocitac Is Nothing Then
                Dim xpcPocitac As XPCollectionSun(Of tPocitac) = New XPCollectionSun(Of tPocitac)(uow)
                lPocitac = New tPocitac(uow)
                lPocitac.PocitacID = lpocitacID
                xpcPocitac.Add(lPocitac)
            End If
            lPocitac.Nazov = Fw.Base.Systemove.VratPocitacNazov
            If Fw.Base.Systemove.VratIPv4("").Count > 0 Then lPocitac.IPv4 = Fw.Base.Systemove.VratIPv4("")(0)
            If Fw.Base.Systemove.VratIPv6("").Count > 0 Then lPocitac.IPv6 = Fw.Base.Systemove.VratIPv6("")(0)
            uow.CommitChanges()
        End Using
    End Sub
    ''' <summary>
    ''' MyBase runs first, so any mapping it makes for the same types is replaced below. Inside this
    ''' method a later assignment also replaces an earlier one for the same type, so
    ''' EditZamestnanecESC stays in effect for tKmen and EditObjekt for tUmiestnenie. Settings flags
    ''' choose between the N variants and the older forms, and setting GridForm to Nothing leaves a
    ''' type with no grid form from here.
    ''' </summary>
    Public Overrides Sub InicializujEditForm()
        MyBase.InicializujEditForm()
        tOpravnenie.EditForm = GetType(ObneDor.Fw.Win.EditOpravnenie)
        tOpravnenieAgenda.EditForm = GetType(ObneDor.Fw.Win.EditOpravnenieAgenda)
        tKategoriaPrilohy.EditForm = GetType(ObneDor.Fw.Win.EditKategoriaPrilohy)
        tpodKategoriaPrilohy.EditForm = GetType(EditPodKategoriaPrilohy)
        tImportXls.EditForm = GetType(EditImportXLS2)
        tImportXls.GridForm = GetType(GridImportXLSNovy)
        tUzivatel.EditForm = GetType(ObneDor.Fw.Win.EditUzivatel)
        tUzivatel.GridForm = GetType(ObneDor.Fw.Win.GridUzivatel)
        ObneDor.Fw.Data.tZoznamStlpcov.GridForm = GetType(ObneDor.Fw.Win.GridZoznamStlpcov)
        tUzivatelSkupina.EditForm = GetType(ObneDor.Fw.Win.EditUzivatelSkupina)
        tUzivatelSkupina.GridForm = GetType(ObneDor.Fw.Win.GridUzivatelSkupina)
        tHS.EditForm = GetType(EditHS)
        tHS.GridForm = GetType(GridHS)
        tSkladovaPozicia.EditForm = GetType(EditSkladovaPozicia)
        tSkladovaPozicia.GridForm = GetType(GridSkladovaPozicia)
        tUcetAnalytika.EditForm = GetType(EditUcetAnalytika)
        tUcetSyntetika.EditForm = GetType(EditUcetSyntetika)
        tStavOD.EditForm = GetType(EditStavOD)
        tStat.EditForm = GetType(EditStat)
        tStat.GridForm = GetType(GridStat)
        tDphPlnenie.EditForm = GetType(EditDphPlnenie)
        tDphPlnenie.GridForm = GetType(GridDphPlnenie)
        tDph.EditForm = GetType(EditDph)
        tTypUdrzby.EditForm = GetType(EditTypAktivity)
        tStavPripadu.EditForm = GetType(EditStavPripadu)
        tKategoriaPripadu2.EditForm = GetType(EditKategoriaPripadu)
        tCisHomeBank.GridForm = GetType(GridCisHB)
        tCisHomeBank.EditForm = GetType(EditCisHB)
        tHomeBankZahParam.EditForm = GetType(EditParZahHB)
        tPrikazHlavicka.GridForm = GetType(GridPrikazyNaUhradu)
        tPrikazHlavicka.EditForm = GetType(EditPrikaz)
        tPrikazPolozka.EditForm = GetType(EditPrikazPol)
        tKurzovyListok.GridForm = GetType(GridKurzovyListok)
        tKurzovyListok.EditForm = GetType(EditKurzovyList)
        tDanovyUrad.GridForm = GetType(GridDanovyUrad)
        tDanovyUrad.EditForm = GetType(EditDanovyUrad)
        tLinka.GridForm = GetType(GridLinky)
        tLinka.EditForm = GetType(EditLinky)
        tSaldo.EditForm = GetType(EditSaldo)
        tSaldo.GridForm = GetType(GridSaldo)
        tSaldoPol.EditForm = GetType(EditSaldoUhrada)
        tSplatkovyKalendar.EditForm = GetType(EditSplatkovyKalendar)
        tOsvedcenieOsoba.EditForm = GetType(EditOsvedcenie)
        tOsvedcenieOsoba.GridForm = GetType(GridOsvedcenieOsoba)
        tKartaStavPripad.EditForm = GetType(EditKartaPripadPocSstav)
        If Me.AplikaciaDataEcoSun.Nastavenia.Global.NovyVzhladOrganizacieFormular Then
            tOrganizacia.EditForm = GetType(EditOrganizaciaN)
            tPrevadzka.EditForm = GetType(EditPrevadzkaN)
        Else
            tOrganizacia.EditForm = GetType(EditOrganizacia)
            tPrevadzka.EditForm = GetType(EditPrevadzka)
        End If


        If Me.AplikaciaDataEcoSun.Nastavenia.Global.NovyVzhladOrganizacieZoznam Then
            tOrganizacia.GridForm = GetType(GridOrganizaciaN)
        Else
            tOrganizacia.GridForm = GetType(GridOrganizacia)
        End If

        tOrganizacnaJednotka.EditForm = GetType(EditOrgJed)
        tSkupinaPartnerov.EditForm = GetType(EditSKupina)
        tKategoriaDokladu.GridForm = GetType(GridKategoriiDokladov)
        tKategoriaDokladu.EditForm = GetType(EditKategoriaDokladu)
        tIcdph.EditForm = GetType(EditIcdph)
        tTimeTrackHlavicka.GridForm = GetType(GridTimeTrackHlavicka)
        tTimeTrackHlavicka.EditForm = GetType(EditTimeTrackHlavicka)
        tUmiestnenie.EditForm = GetType(EditUmiestnenieVtz)
        If Me.AplikaciaDataEcoSun.Nastavenia.Global.NovyVzhladPrace Then
            tPraca.EditForm = GetType(EditPracaN)
        Else
            tPraca.EditForm = GetType(EditPraca)
        End If
        tPraca.GridForm = GetType(GridPraca)
        tPracaZaradenie.EditForm = GetType(EditPracaZaradenia)
        tPracaTrieda.EditForm = GetType(EditPracaTrieda)
        tHovor.GridForm = GetType(GridHovory)
        tSMS.GridForm = GetType(GridSms)
        tDolezitostKontaktu.EditForm = GetType(EditDolezitostKontaktu)
        tDolezitostKontaktu.GridForm = Nothing
        tTypAktivity.EditForm = GetType(EditTypAktivity)
        tTypAktivity.GridForm = GetType(GridTypAktivity)
        If Me.AplikaciaDataEcoSun.Nastavenia.Global.NovyVzhladOsoby Then
            tOsoba.EditForm = GetType(EditOsobaN)
        Else
            tOsoba.EditForm = GetType(EditOsoba)
        End If

        tOsoba.GridForm = GetType(GridOsoba)
        tOoppPracovnyProstriedok.EditForm = GetType(EditOoppPracovnyProstriedok)
        tOoppKarta.EditForm = GetType(EditOoppKarta)
        tOoppNarokSkupina.EditForm = GetType(EditNarokovaSkupina)
        tOsvedcenie.EditForm = GetType(EditZaznamSkolenie)
        tTypSkolenie.EditForm = GetType(EditTypSkolenie)
        tDruhSkolenie.EditForm = GetType(EditDruhSkolenie)
        tTypOsvedcenie.EditForm = GetType(EditTypOsvedcenie)
        tSkolenieNove.EditForm = GetType(EditSkolenieNove)
        tNahradzaSkolenie.EditForm = GetType(EditNahradzaSkolenie)
        tDmvVyuzitieVozidla.EditForm = GetType(EditVyuzitieVozidla)
        tKmen.EditForm = GetType(EditZamestnanec)
        tKategoriaPosty.EditForm = GetType(EditKategoriaPosty)
        tPosta.EditForm = GetType(EditPosta)
        tPosta.GridForm = GetType(GridPosta)
        tWfs.EditForm = GetType(EditWfs)
        tWfs.GridForm = GetType(GridWfs)
        tWfsKrok.EditForm = GetType(EditWfsKrok)
        tWfsKrok.GridForm = Nothing
        tWfsDefinicia.EditForm = GetType(EditWfsDefinicia)
        tWfsDefinicia.GridForm = GetType(GridWfsDefinicia)
        tWfsDefiniciaKrok.EditForm = GetType(EditWfsDefiniciaKrok)
        tWfsDefiniciaKrok.GridForm = Nothing
        tWfsUkon.EditForm = GetType(EditWfsUkony)
        tWfsUkon.GridForm = Nothing
        tWfsOsobaOrganizacia.EditForm = GetType(EditWfsOsobaOrganizacia)
        tWfsOsobaOrganizacia.GridForm = Nothing
        tWfsTyp.EditForm = GetType(EditWfsTyp)

        tWfsSablonyMailov.EditForm = GetType(EditWfsSablonyMailov)
        tWfsSablonyMailov.GridForm = GetType(GridWfsSablonyMailov)
        tZiadanka.EditForm = GetType(EditZiadanka)
        tDochadzka.EditForm = GetType(EditDochadzka)

        tDochadzkaPrerusenie.EditForm = GetType(EditDochadzkaPrerusenie)
        tPostaAktivita.EditForm = GetType(frmEditPostaAktivita)
        tVycisleniePravo.EditForm = GetType(EditVycisleniePravo)
        tTarifaPravo.EditForm = GetType(EditTarifaPravo)
        tHotovePravo.EditForm = GetType(EditHVydPravPravo)
        tPausalPravo.EditForm = GetType(EditPausalPravo)
        tZalohyPravo.EditForm = GetType(EditZalohaPravo)
        tVydavKlientPravo.EditForm = GetType(EditHVydKlientPravo)
        tHodinaPravo.EditForm = GetType(EditOZaPolHodPravo)
        tSudnyPoplatokPravo.EditForm = GetType(EditSudPoplPravo)
        tTarifaSubPravo.EditForm = GetType(EditTarifaSubPravo)
        tCestovnePravo.EditForm = GetType(EditCestovnePravo)
        tIneOdmenyPravo.EditForm = GetType(editIneOdmenyPravo)
        tIneOdmenyCisPravo.EditForm = GetType(editIneOdmenyCisPravo)
        tPostMailing.EditForm = GetType(EditPostMailing)
        tPostMailing.GridForm = GetType(GridPostMailing)
        tAdresa.EditForm = GetType(EditAdresa)
        tInaAdresa.EditForm = GetType(EditAdresa)
        tInaAdresa.GridForm = GetType(GridInaAdresa)
        tBankovyUcet.GridForm = GetType(GridBankoveUcty)
        tBankovyUcet.EditForm = GetType(EditBankovyUcet)
        tBankovyUstav.EditForm = GetType(EditBankovyUstav)
        tKomunikacneCislo.EditForm = GetType(EditCislo)
        tObchodnyRegister.EditForm = GetType(EditObchodnyRegister)
        tZariadenie.EditForm = GetType(EditZariadenie)
        tZariadenie.GridForm = GetType(GridZariadenie)
        tKategoriaZariadenia.EditForm = GetType(EditKategoriaZariadenia)
        tSuvisiaceZariadenie.EditForm = GetType(EditSuvisiaceZariadenie)
        tSuvisiaceZariadenie.GridForm = GetType(GridMedialneVysielanie)
        tUloha.EditForm = DajEditUlohaTyp()
        If Me.AplikaciaDataEcoSun.Nastavenia.Global.NovyVzhladUlohyFormular Then
            tUloha.EditForm = GetType(EditUlohaN)
        Else
            tUloha.EditForm = GetType(EditUloha)
        End If

        tUloha.GridForm = GetType(GridUloha)
        tPriloha.EditForm = GetType(ObneDor.Fw.Win.frmEditCiselnik)
        tSprava.EditForm = GetType(EditSprava)

        tSprava.GridForm = GetType(GridSpravy)

        ' With this setting the case edit form is FormVyberNovehoPripadu and a grid form is set.
        ' Otherwise only the edit form changes, and tPripad.GridForm keeps whatever it had.
        If Me.AplikaciaDataEcoSun.Nastavenia.Global.NovyVzhladPripadyFormulare Then
            tPripad.EditForm = GetType(FormVyberNovehoPripadu)
            tPripad.GridForm = GetType(GridPripad)
        Else
            tPripad.EditForm = GetType(EditProjekt)
        End If

        tKategoriaPripadu.EditForm = GetType(EditKategoriaProjektu)
        tPodKategoriaPripadu.EditForm = GetType(EditPodKategoriaProjektu)
        tPodPodKategoriaPripadu.EditForm = GetType(EditPodPodKategoriaProjektu)
        tPredpisPripad.EditForm = GetType(EditPredpisProjektu)
        tPredpisPripad.GridForm = GetType(GridPredpisPripad)
        tPredpisUloha.EditForm = GetType(EditPredpisUlohy)
        tZasahPripad.EditForm = GetType(EditZasahPripad)
        tPrevadzka.GridForm = GetType(GridPrevadzka)

        tSuvisiacaOrganizacia.EditForm = GetType(EditSuvisiacaOrganizacia3)
        tSuvisiacaOrganizacia.GridForm = Nothing
        tKomoditaBurza.EditForm = GetType(EditKomodita)
        tKomoditaBurza.GridForm = GetType(GridKomodita)
        tUmiestnenie.EditForm = GetType(EditObjekt)
        tDruhUctDokladu.EditForm = GetType(EditDruhUctDokladu)
        tUctovnyRok.EditForm = GetType(EditUctovnyRok)
        tDokladTyp.EditForm = GetType(EditTypDokladu)
        tDokladTyp.GridForm = GetType(GridTypDokladu)
        tCiselnyRad.EditForm = GetType(EditCiselnyRad)
        tDphSadzba.EditForm = GetType(EditDphSadzba)
        tMena.EditForm = GetType(EditMena)
        tKonkurencia.EditForm = GetType(EditKonkurencia)
        tKonkurencia.GridForm = GetType(GridKonkurencia)
        tKmen.EditForm = GetType(EditZamestnanecESC)
        tObce.EditForm = GetType(EditObce)
        tOkres.EditForm = GetType(EditOkres)
        tKraj.EditForm = GetType(EditKraj)

        tStavSaldo.EditForm = GetType(EditStavSaldo)
        tPripojenieFTP.EditForm = GetType(ObneDor.Fw.Win.EditPripojenieFTP)
        tDennyPlan.EditForm = GetType(EditDennyPlan)
        tDennyPlan.GridForm = GetType(GridDennyPlan)
        tKategoriaDennyPlanPol.EditForm = GetType(EditKategoriaDennyPlanPol)
        tDennyPlanPolZariadenie.EditForm = GetType(EditDennyPlanPolZariadenie)
        tZmluva.EditForm = GetType(EditZmluva)
        ' Module bridges register their own forms only when the bridge singleton exists and, for
        ' most of them, when the matching flag in Moduly is on; MostikEsc registers whatever the
        ' modules are.
        If MostikyWinEcosun.Instance IsNot Nothing Then
            If Me.AplikaciaData.SpolocneAppData.Moduly.Pam Then MostikyWinEcosun.Instance.MostikPam.InicializujEditForm()
            If Me.AplikaciaData.SpolocneAppData.Moduly.Pu Then MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
            If Me.AplikaciaData.SpolocneAppData.Moduly.Ju Then MostikyWinEcosun.Instance.MostikJu.InicializujEditForm()
            If Me.AplikaciaData.SpolocneAppData.Moduly.Fenrevel Or Me.AplikaciaData.SpolocneAppData.Moduly.Shop Then MostikyWinEcosun.Instance.MostikFenrevel.InicializujEditForm()
            MostikyWinEcosun.Instance.MostikEsc.InicializujEditForm()
            If Me.AplikaciaData.SpolocneAppData.Moduly.MELVAVEL Then MostikyWinEcosun.Instance.MostikMelvavel.InicializujEditForm()
            If Me.AplikaciaData.SpolocneAppData.Moduly.Esw Then MostikyWinEcosun.Instance.MostikEsw.InicializujEditForm()
            If Me.AplikaciaData.SpolocneAppData.Moduly.Vtz Then MostikyWinEcosun.Instance.MostikVtz.InicializujEditForm(Me.AplikaciaData)

            ' The Utz module also uses the Vtz bridge, so with both Vtz and Utz on, its
            ' InicializujEditForm runs twice.
            If Me.AplikaciaData.SpolocneAppData.Moduly.Utz Then MostikyWinEcosun.Instance.MostikVtz.InicializujEditForm(Me.AplikaciaData)

        End If

        tHodnotenie.GridForm = GetType(GridHodnotenie)
        tHodnotenie.EditForm = GetType(EditHodnotenie)
        tKartaStavOrganizacia.EditForm = GetType(EditKartaStavOrganizacia)
    End Sub

    ''' <summary>
    ''' Picks the task edit form from the same NovyVzhladUlohyFormular setting that
    ''' InicializujEditForm checks.
    ''' </summary>
    Public Function DajEditUlohaTyp() As Type
        If Me.AplikaciaDataEcoSun.Nastavenia.Global.NovyVzhladUlohyFormular() Then
            Return GetType(EditUlohaN)
        Else
            Return GetType(EditUloha)
        End If
    End Function

    ''' <summary>
    ''' Opens the settings dialog modally at the given page. Users without write access to
    ''' "HlavneNastavenia" get it read-only, and its owner is MainForm unless OknoParent is given.
    ''' </summary>
    Public Overrides Sub OtvorNastavenia(Index As Integer, Optional OknoParent As Form = Nothing)
        Dim [readOnly] As Boolean = False
        If Not Me.AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("HlavneNastavenia") = ObneDor.Fw.Data.ePristup.Zapisovat Then
            [readOnly] = True
        End If
        Dim NastaveniaForm As frmParametre = New frmParametre(Me, Index, [readOnly])
        If OknoParent Is Nothing Then
            NastaveniaForm.ShowDialog(MainForm)
        Else
            NastaveniaForm.ShowDialog(OknoParent)
        End If
    End Sub


    ''' <summary>
    ''' Vyvolá uloženie PDF objednavky z Cashboxu
    ''' </summary>
    ''' <param name="pObjednavka"></param>   
    Public Sub ObjednavkaUlozPDF(pObjednavka As tDokladODPFV)
        ' The order travels to the fenrevel bridge as VolaciObjekt, and VolajVolbu runs option 24
        ' of that bridge with this window as the caller.
        Dim lParams As New ObneDor.Fw.Win.MostikParams With {.VolaciObjekt = pObjednavka}
        mostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(Me, 24, lParams)
    End Sub

    ''' <summary>
    ''' Vytvorí nový AppWin so zdieľaním AppData zo zdroja
    ''' </summary>
    ''' <param name="zdroj">Zdroj, z ktorého sa skopírujú údaje (objekty) do novej AppData</param>
    ''' <returns>Nový AppWin</returns>
    Public Shared Function NoveAppWinAAppDataZoZdroja(ByVal zdroj As AplikaciaWinEcoSun) As AplikaciaWinEcoSun
        ' VratNoveAppData prepares the data object. The new window then takes its main object and
        ' ROTDict from it and is linked back through odkazAplikaciaWin, so the window and the data
        ' refer to each other.
        Dim lAplikaciaData As AplikaciaDataEcosun = DataSpolfunEcoSun.VratNoveAppData(zdroj.AplikaciaDataEcoSun)
        Dim lAplikaciaWin As AplikaciaWinEcoSun = New AplikaciaWinEcoSun(lAplikaciaData, New SpolocneAppWinEcoSun)
        lAplikaciaWin.oAplikaciaMain = CType(lAplikaciaData.oAplikaciaMainData, AplikaciaMain)
        lAplikaciaWin.ROTDict = lAplikaciaData.ROTDict
        lAplikaciaData.odkazAplikaciaWin = lAplikaciaWin
        Return lAplikaciaWin
    End Function


End Class
