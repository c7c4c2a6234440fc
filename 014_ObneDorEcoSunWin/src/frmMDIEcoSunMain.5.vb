' Keeps, for each application module, the user's last chosen year and period, and switches the
' main window between modules; it also hosts the settings dialog, quick-action launchers and
' handler cleanup on dispose. The first module switch creates the cache aRokOobTyp and fills it
' through NacitajZapisAktROT and IoRotDicti from the user's tAktUzivTypApp record. Each cached
' value is a "year;period;numeric type" string, and the same string is stored in the module menu
' item's Tag and shown in its tooltip. NacZapAktUzROT parses such a string and finds or creates
' the matching tAktUzivRot row. Option Compare Text makes string comparisons here, including the
' Select Case in SpustiRychluVolbu, case-insensitive.
Option Compare Text

Imports System.Threading
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.About
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Aplikacia
Imports ObneDor.Fw.Base.Subjekty
Imports ObneDor.Fw.Base.UctovnyRok.RokNovy
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class frmMDIEcoSunMain
    Inherits ObneDor.Fw.Win.bMDIMain



    Public Overrides Sub zmenAppWin(leAplikaciaTyp As eAplikaciaTyp)
        ' The cache is built only on the first switch: NacitajZapisAktROT(False) loads each
        ' module's string into the new dictionary, creating and storing a default for modules
        ' without one.
        If aRokOobTyp Is Nothing Then
            aRokOobTyp = New Dictionary(Of eAplikaciaTyp, String)
            NacitajZapisAktROT(False)
        End If


        ' A module without a cached string keeps the current year and period, and only the
        ' navigation title changes.
        If aRokOobTyp.ContainsKey(leAplikaciaTyp) Then
            ZmenRoky(aRokOobTyp.Item(leAplikaciaTyp), True)
            ObneDor.Fw.Win.SpolFun.NastavSuperToolTipROT(Me.AplikaciaWin.AplikaciaData.ROT, DirectCast(ObneDor.Fw.Win.AplikaciaWin.MainForm, frmMDIEcoSunMain).BarEditItemObdobie, True, False)
        End If

        ' The title is the enum member's name, e.g. "CRM" for eAplikaciaTyp.CRM.
        ZmenNadpisNavigacia(System.Enum.GetName(GetType(eAplikaciaTyp), leAplikaciaTyp))

    End Sub

    ''' <summary>
    ''' Parses a "year;period;type" string, upserts it through the overload below with nacitaj as
    ''' its save flag, then refreshes the module's menu tooltip.
    ''' </summary>
    Public Sub NacZapAktUzROT(ByVal nacitaj As Boolean, ByRef Zapis As String)
        Dim lRok As String
        Dim lobdo As String
        Dim leAplikaciaTyp As eAplikaciaTyp

        ' e.g. "1;2;3" splits into three parts, giving year "1", period "2" and type 3; strings
        ' with any other number of parts are ignored. A non-numeric third part makes CInt throw.
        Dim rozparsovane = Split(Zapis, ";")
        If rozparsovane.Length = 3 Then
            lRok = rozparsovane(0)
            lobdo = rozparsovane(1)
            leAplikaciaTyp = CInt(rozparsovane(2))
            NacZapAktUzROT(nacitaj, lRok, lobdo, leAplikaciaTyp)
            NastavSToolTipChecku(Zapis)
        End If

    End Sub

    ''' <summary>
    ''' Maps a module type to its main menu check item; a type not listed returns Nothing, and
    ''' callers test for that.
    ''' </summary>
    Public Overrides Function DajMenuModulu(akaAplikaca As eAplikaciaTyp) As BarCheckItem
        Dim bciMenu As BarCheckItem = Nothing

        Select Case akaAplikaca
            Case eAplikaciaTyp.CRM
                bciMenu = Me.BarHLAVNE_CRM
            Case eAplikaciaTyp.Pro
                bciMenu = Me.BarHLAVNE_PRO
            Case eAplikaciaTyp.CMMS
                bciMenu = Me.BarHLAVNE_CMMS
            Case eAplikaciaTyp.Esc
                bciMenu = Me.BarHLAVNE_Esc
            Case eAplikaciaTyp.Esw
                bciMenu = Me.BarHLAVNE_ESW
            Case eAplikaciaTyp.Pam
                bciMenu = Me.BarHLAVNE_Pam
            Case eAplikaciaTyp.Pu
                bciMenu = Me.BarHLAVNE_Pu
            Case eAplikaciaTyp.Ju
                bciMenu = Me.BarHLAVNE_Ju
            Case eAplikaciaTyp.Oasis
                bciMenu = Me.BarHLAVNE_OASIS
            Case eAplikaciaTyp.Shop
                bciMenu = Me.BarHLAVNE_Shop
            Case eAplikaciaTyp.Vtz
                bciMenu = Me.BarHLAVNE_Vtz
            Case eAplikaciaTyp.Utz
                bciMenu = Me.BarHLAVNE_Utz
            Case eAplikaciaTyp.MELVAVEL
                bciMenu = Me.BarHLAVNE_MELVAVEL
            Case eAplikaciaTyp.BI
                bciMenu = Me.BarHLAVNE_BI
        End Select

        Return bciMenu
    End Function

    ''' <summary>
    ''' Stores the raw string in the menu item's Tag and, unless Licencie.Nove24 is set, rebuilds
    ''' its tooltip from the parsed year and period.
    ''' </summary>
    Private Sub NastavSToolTipChecku(ByRef Zapis As String)
        Dim lRok As String
        Dim lobdo As String
        Dim leAplikaciaTyp As eAplikaciaTyp

        Dim rozparsovane = Split(Zapis, ";")
        If rozparsovane.Length = 3 Then
            lRok = rozparsovane(0)
            lobdo = rozparsovane(1)
            leAplikaciaTyp = CInt(rozparsovane(2))
            Dim bic As BarCheckItem

            ' Nothing here means the module has no menu item, so nothing is tagged.
            bic = Me.DajMenuModulu(leAplikaciaTyp)

            If Not bic Is Nothing Then
                bic.Tag = Zapis

                If Not Licencie.Nove24 Then
                    Dim bicSTooltip As SuperToolTip
                    ' An existing tooltip is reused but emptied first, so repeated calls do not
                    ' pile up title and body items.
                    If Not bic.SuperTip Is Nothing Then
                        bicSTooltip = bic.SuperTip
                        bicSTooltip.Items.Clear()
                    Else
                        bicSTooltip = New SuperToolTip
                    End If

                    Dim tit As ToolTipTitleItem = New ToolTipTitleItem()
                    tit.Text = bic.Description

                    Dim body As ToolTipItem = New ToolTipItem()
                    ' The first format argument is empty, so only the year and period fill the
                    ' resource text.
                    body.Text = String.Format(My.Resources.Resources._0_obdobie_1_2, String.Empty, lRok, lobdo)

                    bicSTooltip.Items.Add(tit)
                    bicSTooltip.Items.Add(body)

                    bic.SuperTip = bicSTooltip
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the current user's tAktUzivRot row for this module type and year. If there is none, it
    ''' creates and commits one whatever save is. If a row exists, save decides whether it is
    ''' overwritten. Afterwards the stored values flow back through the ByRef arguments. The return
    ''' value is False on every path shown.
    ''' </summary>
    Public Function NacZapAktUzROT(save As Boolean, ByRef lRok As String, ByRef lobdo As String, ByRef leAplikaciaTyp As eAplikaciaTyp, Optional lAplikaciaData As AplikaciaData = Nothing) As Boolean

        Dim potrebujeNovehoUživatela As Boolean = False

        ' Without explicit application data the form's own is used, both for the unit of work and
        ' for resolving the current user.
        If lAplikaciaData Is Nothing Then lAplikaciaData = Me.AplikaciaData

        Using uow As ObneDor.Fw.Data.UnitOfWorkSun = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(lAplikaciaData)
            Dim lTAktUzivTypApp As tAktUzivRot = Nothing
            Dim uziv As tUzivatel = lAplikaciaData.AktualnyUzivatelFromUnit(uow)
            Dim xpTAktUzivTypRok As XPCollectionSun(Of tAktUzivRot) = New XPCollectionSun(Of tAktUzivRot)(uow, CriteriaOperator.Parse("[Uzivatel] = ? And [TypApp] = ? And [Rok] = ?", uziv, leAplikaciaTyp, lRok))

            ' Creating the row commits at once, so a later call with the same user, type and year
            ' finds it instead of creating a second one.
            If xpTAktUzivTypRok.Count = 0 Then
                'Ak ešte neexistuje udaj pre aktualneho uzivatela tak sa vytvori
                lTAktUzivTypApp = New tAktUzivRot(uow)
                lTAktUzivTypApp.Uzivatel = uziv
                lTAktUzivTypApp.TypApp = leAplikaciaTyp
                lTAktUzivTypApp.Rok = lRok
                lTAktUzivTypApp.Obdo = lobdo
                uow.CommitChanges()
            Else
                lTAktUzivTypApp = xpTAktUzivTypRok(0)
                If save Then
                    lTAktUzivTypApp.TypApp = leAplikaciaTyp
                    lTAktUzivTypApp.Rok = lRok
                    lTAktUzivTypApp.Obdo = lobdo

                    uow.CommitChanges()
                End If
            End If

            ' The type is always copied back. Year and period are copied only when numeric, so a
            ' non-numeric stored value leaves the caller's input unchanged.
            leAplikaciaTyp = lTAktUzivTypApp.TypApp
            If IsNumeric(lTAktUzivTypApp.Rok) Then lRok = lTAktUzivTypApp.Rok
            If IsNumeric(lTAktUzivTypApp.Obdo) Then lobdo = lTAktUzivTypApp.Obdo
        End Using


        Return potrebujeNovehoUživatela
    End Function

    ''' <summary>
    ''' Moves every module's string between the user's single tAktUzivTypApp record and aRokOobTyp.
    ''' With nacitaj False, record fields go into the dictionary. With True, dictionary entries are
    ''' written into the record fields and committed. It does nothing before the dictionary exists.
    ''' </summary>
    Private Sub NacitajZapisAktROT(ByVal nacitaj As Boolean)

        If aRokOobTyp Is Nothing Then Exit Sub

        Using uow As ObneDor.Fw.Data.UnitOfWorkSun = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
            Dim lTAktUzivTypApp As tAktUzivTypApp = Nothing

            Dim uziv As tUzivatel = Me.AplikaciaData.AktualnyUzivatelFromUnit(uow)
            Dim xpTAktUzivTypRok As XPCollectionSun(Of tAktUzivTypApp) = New XPCollectionSun(Of tAktUzivTypApp)(uow, CriteriaOperator.Parse("[Uzivatel] = ? ", uziv))
            ' The first record found for the user is used; a new record is created in memory when
            ' the user has none yet.
            If xpTAktUzivTypRok.Count = 0 Then
                'Ak ešte neexistuje udaj pre aktualneho uzivatela tak sa vytvori
                lTAktUzivTypApp = New tAktUzivTypApp(uow)
                lTAktUzivTypApp.Uzivatel = uziv
            Else
                lTAktUzivTypApp = xpTAktUzivTypRok(0)
            End If

            ' Each module is handled by the same call with its record field passed ByRef, so with
            ' nacitaj True the field itself is overwritten.
            IoRotDicti(nacitaj, eAplikaciaTyp.CRM, lTAktUzivTypApp.RokObdTypCrm, BarHLAVNE_CRM)

            IoRotDicti(nacitaj, eAplikaciaTyp.Pro, lTAktUzivTypApp.RokObdTypPro, BarHLAVNE_PRO)

            IoRotDicti(nacitaj, eAplikaciaTyp.CMMS, lTAktUzivTypApp.RokObdTypCmms, BarHLAVNE_CMMS)

            IoRotDicti(nacitaj, eAplikaciaTyp.Esc, lTAktUzivTypApp.RokObdTypEsc, BarHLAVNE_Esc)

            IoRotDicti(nacitaj, eAplikaciaTyp.Esw, lTAktUzivTypApp.RokObdTypEsw, BarHLAVNE_ESW)

            IoRotDicti(nacitaj, eAplikaciaTyp.Pam, lTAktUzivTypApp.RokObdTypPam, BarHLAVNE_Pam)

            IoRotDicti(nacitaj, eAplikaciaTyp.Pu, lTAktUzivTypApp.RokObdTypPu, BarHLAVNE_Pu)

            IoRotDicti(nacitaj, eAplikaciaTyp.Ju, lTAktUzivTypApp.RokObdTypJu, BarHLAVNE_Ju)

            IoRotDicti(nacitaj, eAplikaciaTyp.Oasis, lTAktUzivTypApp.RokObdTypOasis, BarHLAVNE_OASIS)

            IoRotDicti(nacitaj, eAplikaciaTyp.Shop, lTAktUzivTypApp.RokObdTypShop, BarHLAVNE_Shop)

            IoRotDicti(nacitaj, eAplikaciaTyp.Vtz, lTAktUzivTypApp.RokObdTypVtz, BarHLAVNE_Vtz)

            IoRotDicti(nacitaj, eAplikaciaTyp.Utz, lTAktUzivTypApp.RokObdTypUtz, BarHLAVNE_Utz)

            IoRotDicti(nacitaj, eAplikaciaTyp.MELVAVEL, lTAktUzivTypApp.RokObdTypMelvavel, BarHLAVNE_MELVAVEL)

            IoRotDicti(nacitaj, eAplikaciaTyp.BI, lTAktUzivTypApp.RokObdTypBI, BarHLAVNE_BI)

            ' Only the writing direction commits; reading leaves a newly created record
            ' uncommitted in this unit of work.
            If nacitaj Then
                uow.CommitChanges()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Handles one module. Reading takes the stored string or builds a default "current
    ''' year;current month;numeric type", stores that through NacZapAktUzROT and caches it. Writing
    ''' copies the cached string into the ByRef field when the module has one.
    ''' </summary>
    Private Sub IoRotDicti(ByVal nacitaj As Boolean, ByVal leAplikaciaTyp As eAplikaciaTyp, ByRef lTAktUzivTypRokObdTypCrm As String, ByVal lbarchec As BarCheckItem)
        Dim lZapis As String = String.Empty
        If Not nacitaj Then
            If Not String.IsNullOrEmpty(lTAktUzivTypRokObdTypCrm) Then
                lZapis = lTAktUzivTypRokObdTypCrm
            Else
                lZapis = Now.Year.ToString & ";" & Now.Month.ToString & ";" & CInt(leAplikaciaTyp).ToString
                NacZapAktUzROT(True, lZapis)
            End If

            ' Dictionary.Add throws on a duplicate key; this branch runs from the single fill that
            ' follows the dictionary's creation, so each type is added once.
            aRokOobTyp.Add(leAplikaciaTyp, lZapis)
            NastavSToolTipChecku(lZapis)
        Else        'Nacitaj
            ' Modules missing from the cache leave their record field untouched.
            If aRokOobTyp.ContainsKey(leAplikaciaTyp) Then
                lZapis = aRokOobTyp.Item(leAplikaciaTyp)

                lTAktUzivTypRokObdTypCrm = lZapis
            End If
        End If
    End Sub

    ''' <summary>
    ''' Menu entry for settings: uses the form's own AplikaciaWin and opens them outside the
    ''' user-management context.
    ''' </summary>
    Public Overrides Sub NastavenieAplikacie_ItemClick(ByVal coSpust As Integer)
        NastavenieAplikacie(Me.AplikaciaWin, False, coSpust)
    End Sub

    Public Overrides Sub NastavenieAplikacie(ByVal lAplikaciaWin As AplikaciaWin, ByVal zUZivatelov As Boolean, ByVal coSpust As Integer)
        Dim lzablokovane As Boolean = False

        ' Anything below full access to "HlavneNastavenia" opens the parameters form in blocked
        ' mode.
        If Not Me.AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("HlavneNastavenia") = ePristup.Plny Then
            lzablokovane = True
        End If

        Dim OtvorEdit As frmParametre = New frmParametre(lAplikaciaWin, zUZivatelov, lzablokovane)
        ' The dialog is modal, and a form shown with ShowDialog is not disposed on close, hence
        ' the explicit Dispose.
        OtvorEdit.ShowDialog(Me)
        OtvorEdit.Dispose()
    End Sub


    ''' <summary>
    ''' Detaches the form's handlers from menu items, background workers and timers. Each object is
    ''' checked first, because any of them may not have been created.
    ''' </summary>
    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

        If Me.IsDisposed Then Exit Sub

        If Not IsNothing(BarSYSTEMVyvojarOknoVyvojara) Then RemoveHandler BarSYSTEMVyvojarOknoVyvojara.ItemClick, AddressOf BarSYSTEMVyvojarOknoVyvojara_ItemClick
        If Not IsNothing(BarSYSTEMVyvojarGodMode) Then RemoveHandler BarSYSTEMVyvojarGodMode.ItemClick, AddressOf BarSYSTEMVyvojarGodMode_ItemClick

        If Not IsNothing(oManageTimersEcoSun) AndAlso Not IsNothing(oManageTimersEcoSun.TBGWUlohy1) Then RemoveHandler oManageTimersEcoSun.TBGWUlohy1.ProgressChanged, AddressOf RunWorkerCompleted_UlohySpravy
        If Not oManageTimersEcoSun?.MainWorker Is Nothing Then RemoveHandler oManageTimersEcoSun.MainWorker.ProgressChanged, AddressOf RunWorkerCompleted_Main

        If Not IsNothing(SpravaTimer) Then RemoveHandler SpravaTimer.Tick, AddressOf OnReadTimerTick
        If Not IsNothing(SOSOpenFileTimer) Then RemoveHandler SOSOpenFileTimer.Tick, AddressOf SOSOpenFileTimerTick

        If Not IsNothing(AlertControl2) Then



        End If
    End Sub


    ''' <remarks>Rok je numericky a rozdiel tu je len vtedy tak by to malo byt</remarks>
    Public Function DajInitTextNovyRok(typ As eAplikaciaTyp) As String
        ' Works out the name of the year after the current application year, then picks the menu
        ' text from how that year is set up for the given module type.
        With AplikaciaDataEcoSun
            Dim novyRok As String
            ' For a calendar year the next name is the start year plus one, e.g. a year starting
            ' in 2023 gives "2024"; other years ask the navigation helper.
            If .ROT.AppRok.JeKalendarny Then
                novyRok = AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.AddYears(1).Year.ToString
            Else
                novyRok = UctovnyRokNavigacia.DajNazovNasledujucehoRoka(.ROTDict, .ROT.AppRok)
            End If

            Dim InitNovyRok As String = ""

            ' A missing name or one not among the main years falls back to the initialization
            ' text.
            If String.IsNullOrEmpty(novyRok) OrElse Not .ROTDict.HlavneRoky.ContainsKey(novyRok) Then
                InitNovyRok = My.Resources.Resources.MdiInicializaciaNovehoRoka
            Else
                Dim roknovy As AppRok = .ROTDict.HlavneRoky.Item(novyRok)
                ' An initialization mode other than the three listed leaves the empty string as
                ' the result.
                Select Case roknovy.Inicializacia(typ)
                    Case eInicializaciaRoka.Prechod
                        InitNovyRok = My.Resources.Resources.MdiPrechodDoNovehoRoka
                    Case eInicializaciaRoka.Inicializacia
                        InitNovyRok = My.Resources.Resources.MdiInicializaciaNovehoRoka
                    Case eInicializaciaRoka.Aktualizacia
                        InitNovyRok = My.Resources.Resources.MdiAktualizaciaNovehoRoka
                End Select
            End If

            Return InitNovyRok
        End With

    End Function


    ''' <summary>
    ''' Runs a quick action by menu item name; CRM and Pro names for the same action share one
    ''' handler, and an unknown name does nothing.
    ''' </summary>
    Public Overrides Sub SpustiRychluVolbu(lkoho As String, Optional lappwin As AplikaciaWin = Nothing)

        If lappwin Is Nothing Then lappwin = Me.AplikaciaWin

        Select Case lkoho
            Case "BarCrmRychleNovaUloha"
                BarCrmRychleNovaUloha_ItemClick(lappwin)

            Case "BarCrmRychleNovaSprava", "BarProRychleNovaSprava"
                BarCrmRychleNovaSprava_ItemClick(lappwin)

            Case "BarCrmRychleNovaPosta", "BarProRychleNovaPosta"
                BarCrmRychleNovaPosta_ItemClick(lappwin)

            Case "BarCrmRychleNovyProjekt", "BarProRychleNovyProjekt"
                BarCrmRychleNovyProjekt_ItemClick(lappwin)

            Case "BarCrmRychleNovyPripadSVyberom"
                BarCrmRychleNovyPripadSVyberom_ItemClick(lappwin)

            Case "BarCrmRychleNoveZariadenie"
                BarCrmRychleNoveZariadenie_ItemClick(lappwin)

            Case "BarCrmRychleNovyVykazPrace", "BarProRychleNovyVykazPrace"
                BarCrmRychleNovyVykazPrace_ItemClick(lappwin)

            Case "BarOASISCiselnikyVlastnaFirma"
                BarOASISCiselnikyVlastnaFirma_ItemClick(lappwin)

            Case "BarButtonFenrevelTlac"
                ' Some actions are forwarded to a module bridge with a numeric option code instead
                ' of a local handler.
                MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(lappwin, 2, Nothing)

            Case "BarCrmRychleNovaOrganizacia", "BarProRychleNovaOrganizacia"
                BarCrmRychleNovaOrganizacia_ItemClick(lappwin)

            Case "BarPamVystupy"
                MostikyWinEcosun.Instance.MostikPam.VolajVolbu(lappwin, 2, Nothing)

            Case "BarPUVystupy"
                MostikyWinEcosun.Instance.MostikPu.VolajVolbu(lappwin, 2, Nothing)

            Case "BarOASISUctovanieGenerovanie"
                MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(lappwin, 12, Nothing)

            Case "BarCmmsRychleNovaPorucha"
                ' This option receives the main form itself rather than the application window.
                Call MenuCMMS.SpustiRychluVolbu(Me)

            Case "BarCmmsAgendyVlastnaFirma"
                BarOASISCiselnikyVlastnaFirma_ItemClick(lappwin)

            Case "BarPUPokladnaGenDavky"
                MostikyWinEcosun.Instance.MostikPu.VolajVolbu(lappwin, 17, Nothing)

            Case "BarPUBankaGenDavky"
                MostikyWinEcosun.Instance.MostikPu.VolajVolbu(lappwin, 18, Nothing)


            Case "BarPUMajetokGenDavky"
                MostikyWinEcosun.Instance.MostikPu.VolajVolbu(lappwin, 15, Nothing)
        End Select
    End Sub


    Public Sub BarOASISCiselnikyVlastnaFirma_ItemClick(lappwin As AplikaciaWin)

        ' Opens the organization stored as the own company in global settings in edit mode with
        ' the organization editor.
        ObneDor.Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia, GetType(EditOrganizacia), lappwin, oPomocnyObjekt, EditMod.oprav, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)

    End Sub


    ''' <summary>
    ''' Opens a non-modal project editor for a new tPripad with its own unit of work and commit
    ''' enabled.
    ''' </summary>
    Public Sub BarCrmRychleNovyProjekt_ItemClick(lappwin As AplikaciaWin)

        Dim povodnepc = New EditDetailParametre()
        povodnepc.EditObjectType = GetType(tPripad)
        povodnepc.Commit = True
        povodnepc.AplikaciaWin = lappwin


        povodnepc.Uow = New UnitOfWorkEcoSun(lappwin.AplikaciaData)


        Dim ObjektEdit As New EditProjekt(povodnepc)
        ObjektEdit.Show()

    End Sub

    ''' <summary>
    ''' Shows a case-type picker first; only OK continues. The chosen type is passed as a numeric
    ''' string in PomParam and also decides the edit form type.
    ''' </summary>
    Public Sub BarCrmRychleNovyPripadSVyberom_ItemClick(lappwin As AplikaciaWin)

        Dim efp As New FormParam(AplikaciaWin.AplikaciaData.ROT.Aplikacia, "")

        Dim leFomrVyber As New FormVyberNovehoPripadu(Nothing, AplikaciaWin.AplikaciaData)

        Dim lePripad As tPripad
        If leFomrVyber.ShowDialog() = DialogResult.OK Then
            efp.PomParam = CInt(leFomrVyber.TypPripadu).ToString

            ObneDor.Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(Nothing, Nothing, Me.AplikaciaWin, Nothing, EditMod.pridaj, GetType(tPripad), lePripad, "", efp, SpolFunES.DajPripadEditFormType(leFomrVyber.TypPripadu, AplikaciaWin.AplikaciaData), Nothing, True)
            ' When the edit call supplies a case, its type is set from the picker and it is saved;
            ' otherwise nothing is saved.
            If lePripad IsNot Nothing Then
                lePripad.Typ = leFomrVyber.TypPripadu
                lePripad.SaveAndCommit()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Unlike the sibling launchers, this sets UseMyUow, add mode and no panel grid before opening
    ''' the editor.
    ''' </summary>
    Public Sub BarCrmRychleNoveZariadenie_ItemClick(lappwin As AplikaciaWin)

        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lappwin.AplikaciaData)


        Dim povodnepc = New EditDetailParametre()
        povodnepc.Commit = True
        povodnepc.AplikaciaWin = lappwin
        povodnepc.Uow = uow
        povodnepc.UseMyUow = True

        povodnepc.EditMod = EditMod.pridaj

        povodnepc.EditObjectType = GetType(tZariadenie)
        povodnepc.PanelGrid = Nothing

        ' Activator picks the EditZariadenie constructor that takes the parameter object in the
        ' array.
        Dim edit As EditZariadenie = Activator.CreateInstance(GetType(EditZariadenie), New Object() {povodnepc})
        edit.Show()

    End Sub

    ''' <summary>
    ''' Opens a non-modal organization editor for a new tOrganizacia with its own unit of work and
    ''' commit enabled.
    ''' </summary>
    Public Sub BarCrmRychleNovaOrganizacia_ItemClick(lappwin As AplikaciaWin)

        Dim povodnepc = New EditDetailParametre()
        povodnepc.EditObjectType = GetType(tOrganizacia)
        povodnepc.Commit = True
        povodnepc.AplikaciaWin = lappwin

        povodnepc.Uow = New UnitOfWorkEcoSun(lappwin.AplikaciaData)

        Dim ObjektEdit As New EditOrganizacia(povodnepc)
        ObjektEdit.Show()

    End Sub

    ''' <summary>
    ''' The task editor's concrete type comes from SpolFunES.DajUlohaEditForm given these
    ''' parameters; it is shown non-modal.
    ''' </summary>
    Public Sub BarCrmRychleNovaUloha_ItemClick(lappwin As AplikaciaWin)

        Dim povodnepc = New EditDetailParametre()
        povodnepc.EditObjectType = GetType(tUloha)
        povodnepc.Commit = True
        povodnepc.AplikaciaWin = lappwin

        povodnepc.Uow = New UnitOfWorkEcoSun(lappwin.AplikaciaData)

        Dim ObjektEdit As EditUlohaBase = SpolFunES.DajUlohaEditForm(povodnepc)
        ObjektEdit.Show()
    End Sub

End Class
