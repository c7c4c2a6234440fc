' Runs the main MDI window's startup work when the form is first shown, and hosts its handlers for
' year-end operations, licence checks, database export, the floating info window and period
' selection. bMDIMain_Shown sets the order: it starts the file-open timer, mail and timers,
' restores the window list, runs data cleanup and optional PAM wizards, and then calls the year,
' VAT, new-year, audit-log and FENREVEL helpers. VyvolajRocnu and ZamknutaAplikacia decide whether
' a year-end operation is passed on to SpustajRocneUzavierky. The helpers take no parameters and
' read shared state from AplikaciaData and AplikaciaDataEcoSun. A period change goes from
' BarEditItemObdobie_ItemClick through ZmenaObdobiaVyberObdobie into SpracujZmenuObdobia.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraTreeList.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraWizard
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win.MLString
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class frmMDIEcoSunMain : Inherits bMDIMain

#Region " premenne "

#End Region

#Region " Pomocne funkcie "

    Private Sub SkontrolujUctovneRokyPoStarte()
        ' Passes the year dictionary, the application type and the PosunutyRok setting to the
        ' check, and shows a warning only when the result reports that it has a message.
        Dim vysledok = KontrolaUctovnychRokov.Skontroluj(AplikaciaData.ROTDict, AplikaciaData.SpolocneAppBase.Typ, AplikaciaData.SpolocneAppData.PosunutyRok)
        If vysledok.MaSpravu Then
            Info.Vystraha(vysledok.VytvorSpravu())
        End If
    End Sub

    ''' <summary>
    ''' Acts only when Pulz is on and the application type is FENREVEL. It calls choice 47 on the FENREVEL
    ''' bridge with empty parameters.
    ''' </summary>
    Private Sub NevybaveneOBJPulz()
        If AplikaciaData.SpolocneAppData.Pulz Then
            If ObneDor.Fw.Base.AplikaciaBase.AplikaciaData.SpolocneAppBase.Typ = ObneDor.Fw.Base.eAplikaciaTyp.FENREVEL Then
                Dim oMostikParams As New MostikParams
                'FENREVEL
                MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(AplikaciaWin, 47, oMostikParams)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same Pulz and FENREVEL gating as NevybaveneOBJPulz but calls choice 49; startup
    ''' calls both, one right after the other, at the very end.
    ''' </summary>
    Private Sub KartyPodLimitomPulz()
        If AplikaciaData.SpolocneAppData.Pulz Then
            If ObneDor.Fw.Base.AplikaciaBase.AplikaciaData.SpolocneAppBase.Typ = ObneDor.Fw.Base.eAplikaciaTyp.FENREVEL Then
                Dim oMostikParams As New MostikParams
                'FENREVEL
                MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(AplikaciaWin, 49, oMostikParams)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies only to FENREVEL and SAS. The PU and JU checks run only with a full, non-demo
    ''' licence. When both apply, the JU message replaces the PU one.
    ''' </summary>
    Private Sub SkontrolujPuJUvNovomRoku()
        ' txt stays empty unless one of the licence checks below sets it, and that empty value is
        ' what suppresses Info.Zakaz at the end.
        Dim txt As String = ""
        Dim txtDoklady As String = ""

        If ObneDor.Fw.Base.AplikaciaBase.AplikaciaData.SpolocneAppBase.Typ = ObneDor.Fw.Base.eAplikaciaTyp.FENREVEL Or ObneDor.Fw.Base.AplikaciaBase.AplikaciaData.SpolocneAppBase.Typ = ObneDor.Fw.Base.eAplikaciaTyp.SAS Then


            ' The documents text depends only on the application type, not on which licence check
            ' below sets txt.
            If ObneDor.Fw.Base.AplikaciaBase.AplikaciaData.SpolocneAppBase.Typ = ObneDor.Fw.Base.eAplikaciaTyp.FENREVEL Then
                txtDoklady = My.Resources.MdiNovyRokPuDoklady
            ElseIf ObneDor.Fw.Base.AplikaciaBase.AplikaciaData.SpolocneAppBase.Typ = ObneDor.Fw.Base.eAplikaciaTyp.SAS Then
                txtDoklady = My.Resources.MdiNovyRokJuDoklady
            End If

            ' ak mam licencie - tak testujeme, inak niticnetestujeme
            If AplikaciaDataEcoSun.Licencie.AppPU = True And AplikaciaDataEcoSun.Licencie.AppPUDemo = False Then
                ' Only a year whose PU state is InicializovanyRok produces the message; any other
                ' state leaves txt as it was.
                If AplikaciaDataEcoSun.ROT.AppRok.InicializaciaPU = eInicializaciaRoka.InicializovanyRok Then

                    ' nemozem otvorit sklady
                    txt = My.Resources.MdiOtvoritNovyRokPu
                End If
            End If

            ' ak mam licencie - tak testujeme, inak niticnetestujeme
            If AplikaciaDataEcoSun.Licencie.AppJU = True And AplikaciaDataEcoSun.Licencie.AppJUDemo = False Then
                If AplikaciaDataEcoSun.ROT.AppRok.InicializaciaJU = eInicializaciaRoka.InicializovanyRok Then

                    ' nemozem otvorit sklady
                    txt = My.Resources.MdiOtvoritNovyRokJu
                End If
            End If
        End If

        ' Both the message and the type-specific documents text go to Info.Zakaz together.
        If txt.IsNotEmpty Then
            'skusal som Dialog predsa su to chybove hlasky, ktore treba potvrdit alebo zrusit 

            Info.Zakaz(txt, txtDoklady)
            ' tym padom nenalinkuje to skladove doklady

        End If
    End Sub

    Private Sub ArchivaciaAuditLogu()
        ' Automatic archiving runs only for the user named in the global settings; the ?. keeps a
        ' missing configured user from throwing while Oid is read.
        If AplikaciaDataEcoSun.Nastavenia.Global.ArchivovatAuditLogAutomaticky _
            AndAlso AplikaciaDataEcoSun.AktualnyUzivatel.Oid = AplikaciaDataEcoSun.Nastavenia.Global.ArchivovatAuditLogUzivatel?.Oid Then
            ' AndAlso checks IsBusy first, so the question is asked only when the worker is idle;
            ' a second RunWorkerAsync on a busy BackgroundWorker would throw
            ' InvalidOperationException.
            If Not BackgroundWorkerArchivaciaAuditlog.IsBusy AndAlso _
                Info.Yn({My.Resources.MdiArchivaciaHistorieOtazka,
                         My.Resources.MdiArchivaciaHistorieSpomalenie,
                         My.Resources.MdiArchivaciaHistorieVypnutie}) Then
                ' Enabling cancellation allows CancelAsync on this worker; without it, CancelAsync
                ' throws InvalidOperationException.
                BackgroundWorkerArchivaciaAuditlog.WorkerSupportsCancellation = True
                BackgroundWorkerArchivaciaAuditlog.RunWorkerAsync()
            End If

        End If
    End Sub

    Private Sub SkontrolujNespravneSadzbyDPH()
        ' The check runs when either the Pu or the Fenrevel module is present.
        If AplikaciaData.SpolocneAppData.Moduly.Pu Or AplikaciaData.SpolocneAppData.Moduly.Fenrevel Then
            With AplikaciaDataEcoSun
                Dim uow = .UowStlpce
                ' A zero rate is flagged only when its type is not Nulová; for example, one row
                ' with Percento 0 and another type makes Any true. One warning is shown no matter
                ' how many rows match.
                Dim zaznamy = (From d In uow.Query(Of tDphSadzba)()
                                    Where d.Percento = 0D And d.TypDph <> eDphTyp.Nulová)
                If zaznamy.Any Then
                    Info.Vystraha(My.Resources.MdiNekorektneSadzbyDph)
                End If
            End With
        End If
    End Sub

    Private Sub SkontrolujDuplicitneRoky()
        With AplikaciaDataEcoSun
            Dim uow = .UowStlpce
            ' Groups year names by value. For example, names A, B, B form a group B with two
            ' members, so zoznam becomes {B}.
            Dim roky = uow.Query(Of tUctovnyRok)().Select(Function(u) u.Nazov).GroupBy(Function(x) x)
            Dim zoznam As List(Of String) = roky.Where(Function(g) g.Count() > 1).Select(Function(y) y.Key).ToList()

            ' konverze z kolekce na string
            If zoznam.Count > 0 Then
                ' The duplicate names are joined into one string so they can be passed as the
                ' single argument to String.Format.
                Dim vysledok As String = String.Join(", ", zoznam) ' roky su oddelene ", ' ale to sa neda pouzit v strind.Format()

                Info.Vystraha(
                    String.Format(My.Resources.MdiDuplicitneRoky, vysledok),
                    My.Resources.MdiKontaktPreOpravu
                )
            End If
        End With
    End Sub

    Private Sub PrepocitajDochadzkuUzivatela(ByVal in_Uzivatel As tUzivatel)
        ' The lookup and recalculation use their own unit of work, which is disposed at End Using.
        Using uow As New UnitOfWorkEcoSun(AplikaciaDataEcoSun)
            ' The criteria string is built from NameOf, so renaming the property keeps the text in
            ' step. The user's Oid is passed as the ? parameter, not concatenated into the text.
            Dim zamestnanec As tOsoba = CType(uow.FindObject(GetType(tOsoba), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tOsoba.LoginUzivatel)), in_Uzivatel.Oid)), tOsoba)
            ' When no person is linked to the login, nothing is recalculated.
            If zamestnanec IsNot Nothing Then
                Dim oPrepocty = New DochadzkaPrepocty(uow)
                ' The progress handler is attached only for the duration of the call and is
                ' removed afterwards.
                AddHandler oPrepocty.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                ' Only the current calendar month, taken from Now.Month, is processed.
                oPrepocty.SpracovanieDochadzky(zamestnanec.Oid, Now.Month)
                RemoveHandler oPrepocty.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            End If
        End Using

    End Sub

#End Region

    Public Overrides Sub VyvolajRocnu(ByVal RocnaSposob As ObneDor.Fw.Win.eRocnaSposob)
        If vyvolavacrocne And (RocnaSposob = eRocnaSposob.InicializaciaRoka) Then
            ' For initialization, the prompt shows the year before the current year's start. For
            ' example, a year starting in year Y shows Y-1. SpustajRocneUzavierky runs only when
            ' Info.Yn returns True.
            Navigacia(AplikaciaWin.MainForm.MenuText)
            If Info.Yn(String.Format(My.Resources.Aktuálna_databáza_neobsahuje_p, AplikaciaData.ROT.AppRok.RokuZaciatok.AddYears(-1).Year), String.Format(My.Resources.Spustiť_inicializáciu_údajov_a)) Then SpustajRocneUzavierky(eRocnaSposob.InicializaciaRoka)

        ElseIf RocnaSposob = eRocnaSposob.PrepocetRoka Then
            ' Recalculation and closing run only when ZamknutaAplikacia returns False for the
            ' current year.
            If Not ZamknutaAplikacia() Then SpustajRocneUzavierky(RocnaSposob)

        ElseIf RocnaSposob = eRocnaSposob.ZatvaranieRoka Then
            If Not ZamknutaAplikacia() Then SpustajRocneUzavierky(RocnaSposob)
        End If
        ' The menu's period display is refreshed in every branch, including when no operation ran.
        If MenuMain IsNot Nothing Then MenuMain.ZmenaObdobia()
    End Sub

    ''' <summary>
    ''' Types other than Fenrevel, Pu and Ju count as locked, so recalculating or closing a year is
    ''' refused for them.
    ''' </summary>
    Private Function ZamknutaAplikacia() As Boolean
        ' Each supported type reads its own closed flag on the current year record.
        If AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.Fenrevel Then
            Return AplikaciaData.ROT.AppRok.UzavretyFENREVEL
        ElseIf AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.Pu Then
            Return AplikaciaData.ROT.AppRok.UzavretyPU
        ElseIf AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.Ju Then
            Return AplikaciaData.ROT.AppRok.UzavretyJU
        Else
            Return True
        End If
    End Function


    ''' <summary>
    ''' Decides whether to start a background web licence check. True forces a check; False checks
    ''' at most once per calendar day and never in debug mode.
    ''' </summary>
    Public Overrides Sub WebKontrolaLicencie(ByVal nekontrolujDatum As Boolean)
        Dim kontrola As Boolean = False

        If Not AplikaciaDataEcoSun Is Nothing AndAlso Not AplikaciaDataEcoSun.Licencie Is Nothing Then
            If nekontrolujDatum = False Then

                ' toto je udaj vlozeny v starej licencii, teda kontrolu robit nebudeme
                If AplikaciaDataEcoSun.Licencie.DatumWebKontroly = New DateTime(2000, 1, 1) Then
                    kontrola = False
                Else
                    Dim datumTeraz As DateTime = Now
                    ' Drops the time of day so the value can be compared with the stored check
                    ' day. For example, a check at 14:30 becomes midnight of that day, which
                    ' equals the stored value if a check already ran today.
                    Dim datumTerazDen = New DateTime(datumTeraz.Year, datumTeraz.Month, datumTeraz.Day)
                    ' ak nemam z dnesneho dna kontrolovanu hodnotu, tak kontrolu realizujem
                    If AplikaciaDataEcoSun.Licencie.DatumWebKontroly <> datumTerazDen Then
                        ' kontrola len vo vyrobnej verzii
                        If Not Systemove.IsDebugMode Then kontrola = True
                    Else
                        kontrola = False
                    End If
                End If

            Else
                ' ak kontrolu realizujem hned
                kontrola = True
            End If

        End If

        If kontrola Then
            ' ZobrazitOznam gets nekontrolujDatum, so it is True only on the forced path.
            AplikaciaWinEcoSun.SpolocneAppWin.oOnlineKontrola.ZobrazitOznam = nekontrolujDatum

            ' Each check creates a new WebKontrolaKluca and replaces the reference held in the
            ' field before starting its background run.
            lWebKontrolaKluca = New WebKontrolaKluca(AplikaciaWinEcoSun)
            lWebKontrolaKluca.spustBWKontroly()
        End If
    End Sub


    Public Overrides Sub barButtonItemExport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim oAppWinImport As ObneDor.Fw.Win.AplikaciaWin
        Dim kluc As String

        'kontrola prav na export databazy
        Dim lPravo As tPravaSkupiny
        ' The right is looked up by the key "ExportovatDatabazu" among the current user's
        ' permissions and cast to tPravaSkupiny.
        lPravo = CType(AplikaciaData.AktualnyUzivatel.AktualneOpravnenia.Item("ExportovatDatabazu"), tPravaSkupiny)
        If lPravo.Pristup = ObneDor.Fw.Data.ePristup.Povoleny Then
            ' The key uses the current year. For example, year Y yields "ROT:Y;01;10".
            kluc = String.Format("ROT:{0};{1};{2}", Now.Year.ToString, "01", 10)
            oAppWinImport = AplikaciaWin.SpolocneAppWin.DajAPPWIN(kluc, AplikaciaWin)
            ' If DajAPPWIN returns Nothing, no dialog opens and no message is shown.
            If oAppWinImport IsNot Nothing Then
                ' The export gets its own SpravaDatovehoProstredia built on a new EcoSun
                ' application object; it is disposed after the modal dialog closes.
                Dim oSpravaDatovehoProstredia As New SpravaDatovehoProstredia(New ObneDor.EcoSun.Win.AplikaciaWinEcoSun(New ObneDor.EcoSun.Data.AplikaciaDataEcosun(eAplikaciaTyp.EcoSun, New SpolocneAppDataEcoSun), New SpolocneAppWinEcoSun(), Nothing))
                Dim oExport As New ExportDatabazyForm(oAppWinImport, oSpravaDatovehoProstredia)
                oExport.ShowDialog()
                oSpravaDatovehoProstredia.Dispose()
            End If
        Else
            ' ml_string looks up text id 2350, with the Slovak text given inline as the fallback.
            Info.Oznam(MLString.ml_string(2350, "Nemáte oprávnenie na export databázy!"))
        End If
    End Sub

    ''' <summary>
    ''' Runs the startup steps in order. If the user cancels a PAM wizard below, the method
    ''' exits early and skips the year, VAT, new-year, audit log and FENREVEL checks at the end.
    ''' </summary>
    Private Sub bMDIMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not String.IsNullOrEmpty(SpustacieParametreFw.volanySubor) Then
            ' The timer is created only once, so the Tick handler is attached once even if Shown
            ' runs again; after that it is only restarted.
            If SOSOpenFileTimer Is Nothing Then
                SOSOpenFileTimer = New Timer()
                SOSOpenFileTimer.Stop()
                ' A 1000 ms interval means the file-open handler first fires about one second
                ' after the form is shown.
                SOSOpenFileTimer.Interval = 1000
                AddHandler SOSOpenFileTimer.Tick, AddressOf SOSOpenFileTimerTick
            End If
            SOSOpenFileTimer.Start()

        End If

        MailyEcoSun.Start(AplikaciaDataEcoSun)
        StartTimers()
        ' SuspendDrawing and ResumeDrawing surround the tab colour, window list load and
        ' navigation title, so these changes repaint together.
        SuspendDrawing(Me)

        NastavFarbuAFontZalozky(Color.White) ' v tabulke je default chybne cierna(biela by bola podstatne lepsie)

        Dim zoznamOkienHelper = New ZoznamOkienHelper(Me)
        zoznamOkienHelper.NacitajZoznamOkienZXML()
        zoznamOkienHelper = Nothing

        ' The navigation title is the enum member name of the current application type.
        ZmenNadpisNavigacia([Enum].GetName(GetType(eAplikaciaTyp), AplikaciaData.SpolocneAppBase.Typ))
        ResumeDrawing(Me)

        'pridavat info do login okna info
        If Not Systemove.IsDesignMode Then
            ' Skipped in design mode, where no application start takes place.
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        End If

        ' In minimize-silent mode, the silent timer starts only if it was already created.
        If AplikaciaWin.SpolocneAppWin.JeMinimizeSilentMode Then
            If Not SilentModeTimer Is Nothing Then
                SilentModeTimer.Start()
            End If
        End If

        Dim lvratenie As Boolean = False

        ' delOldDxDll sets lvratenie ByRef, and the description is shown only when it comes back
        ' True.
        Dim lpopis = AplikaciaData.SpolocneAppData.delOldDxDll(False, lvratenie)
        If lvratenie Then
            MessageBox.Show(lpopis, My.Resources.Odstranenie_starých_Devexpres_, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ZaciatokEcoSunSuCisteData(AplikaciaDataEcoSun)

        DemoInfo(NeChcemDemoInfo, False)

        ' Attendance is recalculated for the logged-in user only when the Basler flag is set.
        If AplikaciaDataEcoSun.SpolocneAppData.Basler Then PrepocitajDochadzkuUzivatela(AplikaciaDataEcoSun.AktualnyUzivatel)

        If AplikaciaData.SpolocneAppBase.Typ = eAplikaciaTyp.Pam Then
            ' For PAM without WizardPAM set, the year picks the wizard: earlier years get
            ' PAMWizardForm, exactly that year gets PAMWizardForm2017, and later years get
            ' neither. A wizard is shown only when its lCestaWinPam is not empty.
            If Not CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.WizardPAM AndAlso CInt(AplikaciaData.ROT.AppRok.Rok) < 2017 Then
                'prepis lStuctCestaPAM
                Dim lStuctCestaPAM As New PAMWizardForm(AplikaciaData)
                If lStuctCestaPAM.lCestaWinPam <> String.Empty Then
                    ' The form is disposed in both branches, whether startup continues or Shown is
                    ' left on Cancel.
                    If lStuctCestaPAM.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                        lStuctCestaPAM.Dispose()
                        Exit Sub
                    Else
                        lStuctCestaPAM.Dispose()
                    End If
                End If
            ElseIf Not CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.WizardPAM AndAlso CInt(AplikaciaData.ROT.AppRok.Rok) = 2017 Then
                'prepis lStuctCestaPAM
                Dim lStuctCestaPAM As New PAMWizardForm2017(AplikaciaData)
                If lStuctCestaPAM.lCestaWinPam <> String.Empty Then
                    If lStuctCestaPAM.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                        lStuctCestaPAM.Dispose()
                        Exit Sub
                    Else
                        lStuctCestaPAM.Dispose()
                    End If
                End If
            End If
        End If


        ' testovanie na virtualovom stroji, ktory sa vytvara pre usporiadane testy rozhrani (PREVOD JUDU POCITA INTERFEJS)
        Dim mpocitac As String = My.Computer.Name
        Select Case mpocitac.ToUpper
            Case "TESTVM-03"

        End Select

        If Not activateDocument Is Nothing Then
            ' Focuses the grid of the pending document's form, if there is one.
            If Not activateDocument.Form Is Nothing Then AktivujGridFocus(activateDocument.Form)
        End If

        ' The account-year warning comes before the initialization prompt, which VyvolajRocnu
        ' shows only when vyvolavacrocne is set.
        SkontrolujUctovneRokyPoStarte()
        VyvolajRocnu(eRocnaSposob.InicializaciaRoka)

        SkontrolujDuplicitneRoky()
        SkontrolujNespravneSadzbyDPH()
        SkontrolujPuJUvNovomRoku()
        ArchivaciaAuditLogu()

        NevybaveneOBJPulz()
        KartyPodLimitomPulz()

    End Sub

    Public Overrides Sub NadpisHlavnehoOkna()
        ' The title is built by appending to the base name. For example, base X with demo and
        ' organization O gives "X  -  • DEMO  (O)".
        Me.Text = SpustacieParametreFw.STR_EcoSun_HlavnyNazovOkna
        If AplikaciaData IsNot Nothing Then
            If AplikaciaData.SpolocneAppBase.oInfoHlavnehoOkna.Demo Then
                Me.Text = Me.Text + "  -  " + "• DEMO"
            End If
            If Not String.IsNullOrEmpty(AplikaciaData.SpolocneAppBase.oInfoHlavnehoOkna.VlastanOrganizacia) Then
                Me.Text = Me.Text + "  " + "(" + AplikaciaData.SpolocneAppBase.oInfoHlavnehoOkna.VlastanOrganizacia + ")"
            End If
            ' The ?. chain skips the copy when settings, user or MultilineTabs is missing.
            If AplikaciaData.NastaveniaFw?.Uzivatel?.MultilineTabs IsNot Nothing Then
                Graficke.MultilineTabs = AplikaciaData.NastaveniaFw.Uzivatel.MultilineTabs
            End If
        End If
    End Sub
    Private Sub BarButtonItem8_ItemClick_2(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFloatWindInfo.ItemClick
        ' The toolbar button passes 5 to showHideInfoFloatWind, while PridajZaznamFloatOkno passes
        ' 0.
        InfoFloatWindowParam.showHideInfoFloatWind(5)

    End Sub
    Public Overrides Sub PridajZaznamFloatOkno(ByVal ltyp As ObneDor.Fw.Data.eTypOdkazu, info As String)
        ' Nothing is recorded unless the user's PlanjuceInfoOkno setting is on; the base class
        ' records first, then the floating grid.
        If AplikaciaData.NastaveniaFw.Uzivatel.PlanjuceInfoOkno Then
            MyBase.PridajZaznamFloatOkno(ltyp, info)

            ' Upozornenie and Parovanie records go in with empty text and also bring up the window
            ' with 0; other types keep their text and leave visibility unchanged.
            If ltyp = eTypOdkazu.Upozornenie Or ltyp = eTypOdkazu.Parovanie Then
                InfoFloatWindowParam.InfoFloatWindowHandler.oUpanelgridFloatInfo.PridajZaznam(ltyp, String.Empty)

                InfoFloatWindowParam.showHideInfoFloatWind(0)

            Else
                InfoFloatWindowParam.InfoFloatWindowHandler.oUpanelgridFloatInfo.PridajZaznam(ltyp, info)

            End If


        End If
    End Sub

    Private Sub BarButtonItem8_ItemClick_3(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDemo.ItemClick

        ' Passes False and True, unlike the startup call, which passes NeChcemDemoInfo and False.
        DemoInfo(False, True)

    End Sub

    Private Function ZmenaObdobiaVyberObdobie(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) As String

        Dim rokObdobie As String = String.Empty

        Dim vyberObdobia As VyberObdobie
        vyberObdobia = New VyberObdobie(AplikaciaWinEcoSun)

        vyberObdobia.StartPosition = FormStartPosition.Manual
        ' Places the dialog just below the clicked bar link with their right edges aligned. For
        ' example, link left 800, width 100 and dialog width 300 give Left = 800 + 100 - 307 =
        ' 593.
        vyberObdobia.Top = e.Link.ScreenBounds.Top + e.Link.ScreenBounds.Height
        vyberObdobia.Left = e.Link.ScreenBounds.Left + e.Link.ScreenBounds.Width - (vyberObdobia.Width + 7)
        ' Anything but OK leaves rokObdobie empty, so an empty string is returned.
        If vyberObdobia.ShowDialog() = Windows.Forms.DialogResult.OK Then rokObdobie = vyberObdobia.VybranyRokObdobie

        Return rokObdobie

    End Function


    Private Sub BarEditItemObdobie_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarEditItemObdobie.ItemClick

        Dim rokObdobie As String

        rokObdobie = ZmenaObdobiaVyberObdobie(sender, e)
        ' SpracujZmenuObdobia is called even after a cancel, and then receives an empty string.
        SpracujZmenuObdobia(rokObdobie, False)

    End Sub

    Public Overrides Sub SetVerziaCaption()
        ' The base caption is set first; a development build then replaces the glyph and adds a
        ' line to the hint.
        MyBase.SetVerziaCaption()
        If EcoSun.Data.Konstanty.VyvojovaVerzia Then
            BarStaticItemVerziaCaption.Glyph = My.Resources.screen1
            BarStaticItemVerziaCaption.Hint += vbCrLf + My.Resources.MdiVyvojovaVerzia
        End If
    End Sub

End Class
