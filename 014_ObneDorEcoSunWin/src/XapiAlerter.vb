' Shows a desktop popup for telephone events from a PBX client and links the caller's number to
' CRM records. The client is either XAPI or a Yeastar SignalR connection, chosen by the global
' exchange-type setting. The constructor calls InitTeleSpy, which validates the settings, builds
' the client, prepares the popup and its four buttons, then opens the connection. Client events
' flow into DisplayXapiAlert, which replaces any open popup, resolves the number through
' NajdiCislo and fills shared call state (hovorCislo, telCislo, organizacia, externyHovor,
' bolHovor); the popup buttons and the end-of-call work report read that state, and ResetHovorStav
' clears it after each call. Option Compare Text makes every = and Select Case comparison of state
' names, captions and button names case-insensitive.
Option Compare Text
Imports DevExpress.XtraBars.Alerter
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports System.Net.Http
Imports ObneDor.Xapi

Public Class XapiAlerter

    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind to whichever client InicializaciaXAPI or
    ''' InicializaciaYeastar assigns; when InitTeleSpy exits early it stays Nothing and no handler
    ''' ever runs.
    ''' </summary>
    Public WithEvents TeleSpy As IPbxClient

    Public WithEvents XapiAlert As AlertControl


    Private XapiOknoUdalosti As frmXapiUdalosti

    ''' <summary>
    ''' Shared session for number and extension lookups; komunikacneCislo and organizacia belong to
    ''' it, while each edit form gets its own new unit of work.
    ''' </summary>
    Public uow As UnitOfWorkEcoSun
    Private lAplikaciaData As AplikaciaDataEcosun
    Private lAplikaciaWin As Fw.Win.AplikaciaWin
    Private lMDIForm As Form

    ''' <summary>
    ''' Per-call state: bolHovor is set only by the incoming or outgoing captions, externyHovor only
    ''' by NajdiCislo for numbers longer than four characters.
    ''' </summary>
    Private hovorCislo As String = String.Empty
    Private externyHovor As Boolean = False
    Private bolHovor As Boolean = False
    Private telCislo As tKomunikacneCislo = Nothing
    ''' <summary>
    ''' casZaciatok is stamped in OnCall and casKoniec in OnCallEnd; both prefill the work report.
    ''' </summary>
    Private casZaciatok As Date = Now
    Private casKoniec As Date = Now
    Private organizacia As tOrganizacia = Nothing
    Private komunikacneCislo As tKomunikacneCislo = Nothing
    Private dodaciList As tDokladVE = Nothing
    Private EditFormPraca As EditPraca

#Region "Incializácia Telephony Control je v súbore TelSpy"
    Public Sub New(MDIForm As Form, lAplData As AplikaciaDataEcosun, lAplWin As Fw.Win.AplikaciaWin, lAlert As AlertControl)
        lMDIForm = MDIForm
        lAplikaciaData = lAplData
        lAplikaciaWin = lAplWin
        uow = New UnitOfWorkEcoSun(lAplikaciaData)

        XapiAlert = lAlert
        ' Only these two exchange types create a client; for any other type TeleSpy remains
        ' Nothing.
        If lAplData.Nastavenia.Global.TypUstredne = eTypUstredne.Yeastar OrElse lAplData.Nastavenia.Global.TypUstredne = eTypUstredne.XAPI Then
            InitTeleSpy()
        End If
    End Sub
    Private Sub InitXapiUdalosti(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        If XapiOknoUdalosti Is Nothing OrElse XapiOknoUdalosti.IsDisposed Then
            XapiOknoUdalosti = New frmXapiUdalosti(lAplikaciaWin)
            XapiOknoUdalosti.Inicializacia()
        End If
    End Sub
    Public Sub InitXapiPopup()

        ' 72,000,000 ms is 20 hours, so a popup effectively stays until code or the user closes
        ' it; FormMaxCount 1 keeps a single popup on screen.
        XapiAlert.AutoFormDelay = 72000000
        XapiAlert.FormLocation = AlertFormLocation.BottomRight
        XapiAlert.FormShowingEffect = AlertFormShowingEffect.SlideHorizontal
        XapiAlert.FormDisplaySpeed = AlertFormDisplaySpeed.Slow
        XapiAlert.AllowHtmlText = True
        XapiAlert.ShowCloseButton = True
        XapiAlert.ShowPinButton = False
        XapiAlert.ShowToolTips = False
        XapiAlert.FormMaxCount = 1

        PridajPopupTlacidla()

        ' Indexes 0 to 3 follow the order PridajPopupTlacidla adds the buttons; DisplayXapiAlert
        ' sets their visibility again for every popup.
        XapiAlert.Buttons(0).Visible = True
        XapiAlert.Buttons(1).Visible = True
        XapiAlert.Buttons(2).Visible = True

    End Sub
    Public Sub InitTeleSpy()

        Dim Klapka As Integer = lAplikaciaData.AktualnyUzivatel.Klapka
        ' Admin users get no telephony; the extension read above is used only after this check.
        If lAplikaciaData.IsAdmin = eIsAdmin.Mozete Then Exit Sub

        If Klapka <= 0 Then
            Fw.Win.Info.Vystraha("Nie je nastavená klapka vo formulári prihláseného používateľa!")
            Exit Sub
        End If

        Dim XapiServer As String
        If lAplikaciaData.Nastavenia.Global.TypUstredne = eTypUstredne.XAPI Then

            Dim XapiUser As String = lAplikaciaData.Nastavenia.Global.CrmXapiUzivatel
            XapiServer = lAplikaciaData.Nastavenia.Global.CrmXapiServer

            If Not ValidaciaXAPI(Klapka, XapiServer, XapiUser) Then Exit Sub
            InicializaciaXAPI(Klapka, XapiUser)

        ElseIf lAplikaciaData.Nastavenia.Global.TypUstredne = eTypUstredne.Yeastar Then
            Dim XapiPort As String = lAplikaciaData.Nastavenia.Global.YeastarPort
            XapiServer = lAplikaciaData.Nastavenia.Global.YeastarUrl

            ' Nothing for an Integer is 0; the real value arrives through the ByRef parameter of
            ' ValidaciaYeastar.
            Dim portNumber As Integer = Nothing
            If Not ValidaciaYeastar(Klapka, XapiServer, XapiPort, portNumber) Then Exit Sub
            InicializaciaYeastar(Klapka, XapiServer, XapiPort, portNumber)
        Else
            Exit Sub
        End If

        ' Reached only after a client was built, so Line and Server are set before Open connects.
        ' For Yeastar, Server receives the raw configured URL, while the client itself was built
        ' with the normalized SignalR URI.
        InitXapiPopup()
        TeleSpy.Line = Klapka
        TeleSpy.Server = XapiServer

        TeleSpy.Open()
    End Sub
    Private Sub InicializaciaYeastar(ByVal klapka As Integer, ByVal XapiServer As String, ByVal XapiPort As String, ByVal portNumber As Integer)
        Dim host = XapiServer.Replace("http://", "").Replace("https://", "").Trim("/"c).Trim()
        Dim builder As New UriBuilder With {
        .Scheme = "http",
        .Host = host,
        .Port = portNumber,
        .Path = "signalr"
    }
        Dim fullUri = builder.Uri.ToString()
        TeleSpy = New Obnedor.Yeastar.YeastarClient(fullUri, klapka.ToString(), lAplikaciaData.Nastavenia.Global.YeastarMeno, lAplikaciaData.Nastavenia.Global.YeastarHeslo)
        ' XapiPort is the same string ValidaciaYeastar already parsed as an integer.
        TeleSpy.Port = CInt(XapiPort)
    End Sub
    Private Sub InicializaciaXAPI(ByVal klapka As Integer, ByVal XapiUser As String)
        Dim pat As String = String.Empty
        ' With logging on, extension 205 logs to Xapi_205.log in the log directory; otherwise an
        ' empty path is passed.
        If lAplikaciaData.Nastavenia.Global.CrmXapiLog Then
            pat = IO.Path.Combine(lAplikaciaData.Cesty.LogDir, String.Format("Xapi_{0}.log", klapka))
        End If
        TeleSpy = New Xapi.Xapi(lMDIForm, pat)
        Dim xa As Xapi.Xapi = TryCast(TeleSpy, Xapi.Xapi)
        If Not xa Is Nothing Then
            xa.XapiUser = XapiUser
            xa.XapiUserPassword = lAplikaciaData.Nastavenia.Global.CrmXapiHeslo
            ' The port setting is not validated earlier, so a value CInt cannot convert throws out
            ' of InitTeleSpy.
            xa.Port = CInt(lAplikaciaData.Nastavenia.Global.CrmXapiPort)
        End If
    End Sub
    Private Function ValidaciaXAPI(ByVal klapka As Integer, ByVal XapiServer As String, ByVal XapiUser As String) As Boolean
        ' An empty string passes these Nothing checks; only Nothing fails them.
        If XapiServer Is Nothing Or klapka <= 0 Or XapiUser Is Nothing Then
            Return False
        End If

        ' If the user's popup setting is off, no XAPI client is created at all.
        Dim Ret As Boolean = lAplikaciaData.Nastavenia.Uzivatel.CrmXapiPopupOkno
        If Not Ret Then Return False

        Return True
    End Function
    Private Shared Function ValidaciaYeastar(ByVal klapka As Integer, ByVal XapiServer As String, ByVal XapiPort As String, ByRef portNumber As Integer) As Boolean
        ' The port range is not checked here; UriBuilder.Port throws for values below -1 or above
        ' 65535, e.g. 70000.
        If String.IsNullOrWhiteSpace(XapiServer) OrElse klapka <= 0 Then Return False
        If String.IsNullOrWhiteSpace(XapiPort) Then Return False
        If Not Integer.TryParse(XapiPort.Trim(), portNumber) Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Info of the popup currently shown; DisplayXapiAlert recreates it and CloseAllAlerts clears
    ''' it.
    ''' </summary>
    Dim alertInfoXapi As AlertInfo
    Private Function VytvorAlertInfo() As AlertInfo
        Dim xai As AlertInfo = New AlertInfo(String.Empty, String.Empty, My.Resources.Telephone_Large)
        Return xai
    End Function

#End Region

    Private Sub CloseAllAlerts()
        If XapiAlert.AlertFormList IsNot Nothing AndAlso XapiAlert.AlertFormList.Count > 0 Then
            Dim LastIndex As Integer = XapiAlert.AlertFormList.Count - 1
            ' Walks from the end so indexes stay valid if closing a form removes it from
            ' AlertFormList; a failure on one form is swallowed so the rest still close.
            For i As Integer = LastIndex To 0 Step -1
                Try
                    CType(XapiAlert.AlertFormList(i), Form).Close()
                Catch ex As Exception

                End Try
            Next
        End If
        alertInfoXapi = Nothing
    End Sub


    Private Sub TeleSpy_OnOpen(Ret As String) Handles TeleSpy.OnOpen
    End Sub
    Private Sub TeleSpy_OnClose() Handles TeleSpy.OnClose
    End Sub
    Private Sub TeleSpy_OnCall(Number As String, PBXName As String, TypHovoru As TypHovoru, Id As String) Handles TeleSpy.OnCall
        casZaciatok = Now
        ' The caption comes from the call-type description; only "Prichádzajúci" or "Odchádzajúci"
        ' make DisplayXapiAlert set bolHovor.
        DisplayXapiAlert(Number, TypHovoru.GetDescription)
    End Sub
    Private Sub TeleSpy_OnCallEnd() Handles TeleSpy.OnCallEnd
        ' Copied before UdalostiPoSkonceniTelefonatu resets hovorCislo.
        Dim cislo = hovorCislo
        casKoniec = Now
        UdalostiPoSkonceniTelefonatu()
        ' Because telCislo was cleared, this redisplay runs NajdiCislo again, restoring
        ' hovorCislo, externyHovor and organizacia for the end popup's buttons until the next
        ' reset.
        If TypeOf TeleSpy Is Obnedor.Yeastar.YeastarClient AndAlso lAplikaciaData.Nastavenia.Uzivatel.CrmXapiOknoPoZlozeni Then
            DisplayXapiAlert(cislo, "Koniec hovoru.")
        End If
    End Sub
    Private Sub TeleSpy_OnDial(Number As String, PBXName As String) Handles TeleSpy.OnDial
        DisplayXapiAlert(Number, "Vytáčanie")
    End Sub
    Private Sub TeleSpy_OnDialEnd() Handles TeleSpy.OnDialEnd
    End Sub
    Private Sub TeleSpy_OnRing(Number As String, PBXName As String) Handles TeleSpy.OnRing
        ' Once a call was flagged by OnCall, later ring events do not replace its popup.
        If bolHovor Then Exit Sub
        DisplayXapiAlert(Number, "Zvonenie")
    End Sub
    Private Sub TeleSpy_OnRingEnd() Handles TeleSpy.OnRingEnd
    End Sub
    Private Sub TeleSpy_OnStateChange(State As String) Handles TeleSpy.OnStateChange
        ' Runs for every state, so even the ignored states below close the current popup.
        CloseAllAlerts()

        If State = "ConnectedHub" OrElse State = "ConnectingHub" Then Exit Sub
        If State = "PCK" Then Exit Sub
        If State = "Cancelled" Then Exit Sub

        Dim popupVisible = lAplikaciaData.Nastavenia.Uzivatel.CrmXapiOknoPoZlozeni
        ' Terminal states: with the after-hangup popup setting on, the end reason is shown,
        ' otherwise nothing remains open.
        If State = "REL" OrElse State = "Disconnected" OrElse State = "BusyReleased" OrElse State = "MissedIncoming" OrElse State = "UnansweredOutgoing" Then
            If Not popupVisible Then
                CloseAllAlerts()
            Else
                ' vyhodnoť důvod ukončení
                Dim hovorTyp As String = "Koniec hovoru."
                If State = "BusyReleased" Then
                    hovorTyp = "Obsadené"
                ElseIf State = "MissedIncoming" Then
                    hovorTyp = "Neprijatý hovor"
                ElseIf State = "UnansweredOutgoing" Then
                    hovorTyp = "Volaný nezdvihol"
                End If
                ' An empty number keeps the last hovorCislo and telCislo, so the popup still shows
                ' the last caller.
                DisplayXapiAlert(String.Empty, hovorTyp)
            End If
        Else
            If State = "BUS" Then
                DisplayXapiAlert(String.Empty, "Obsadené")
            ElseIf State = "Connected" Then
                DisplayXapiAlert(String.Empty, "Hovor spojený")
            ElseIf State = "ERR" Then
                DisplayXapiAlert(String.Empty, "Chyba")
            ElseIf State = "DIA" Then
                DisplayXapiAlert(String.Empty, "Vytáčanie")
            ElseIf State = "CAL" OrElse State = "Ringing" Then
                DisplayXapiAlert(String.Empty, "Zvonenie")
            Else
                ' Unrecognized states are shown verbatim as the caption.
                DisplayXapiAlert(String.Empty, State)
            End If
        End If
    End Sub

    Public Sub DisposeTeleSpy()
        ' Assigning Nothing to a WithEvents field detaches the Handles handlers from the old
        ' client.
        XapiOknoUdalosti = Nothing
        TeleSpy = Nothing
    End Sub

    Private Sub UdalostiPoSkonceniTelefonatu()
        Dim zobYedkoVykazPrace As Boolean = lAplikaciaData.Nastavenia.Uzivatel.CrmXapiVykazPracePoZlozeni
        Obnedor.Yeastar.YeastarLogger.Debug($"[UdalostiPoSkonceniTelefonatu] Ukončenie hovoru. Externý: {externyHovor}, BolHovor: {bolHovor}")
        ZavriAlertOkno()
        ' The work report needs an external number, a call flagged by bolHovor, and the user's
        ' report-after-hangup setting.
        If externyHovor AndAlso bolHovor Then
            If zobYedkoVykazPrace Then
                ZobrazitVykazPrace()
            End If
        End If
        ' ZobrazitVykazPrace copied organizacia and the times into locals, so clearing them here
        ' does not change the report's prefill.
        ResetHovorStav()
    End Sub
    ''' <summary>
    ''' komunikacneCislo is left as is, so PriradCislo still sees the last lookup until NajdiCislo
    ''' runs again.
    ''' </summary>
    Private Sub ResetHovorStav()
        hovorCislo = String.Empty
        bolHovor = False
        externyHovor = False
        telCislo = Nothing
        organizacia = Nothing
    End Sub
    Private Sub ZavriAlertOkno()
        CloseAllAlerts()
    End Sub
    Private Sub PridajPopupTlacidla()
        ' Names are matched in XapiAlert_ButtonClick, and the order of adding fixes the indexes
        ' used in DisplayXapiAlert.
        Dim TlacidloVykazPrace As AlertButton = New AlertButton()
        TlacidloVykazPrace.Image = My.Resources.VykazPrace
        TlacidloVykazPrace.Name = "Výkaz práce"
        TlacidloVykazPrace.Hint = "Výkaz práce"
        XapiAlert.Buttons.Add(TlacidloVykazPrace)

        Dim TlacidloOrganizacia As AlertButton = New AlertButton()
        TlacidloOrganizacia.Image = My.Resources.BO_Organization
        TlacidloOrganizacia.Name = "Organizácia"
        TlacidloOrganizacia.Hint = "Formulár organizácie"
        XapiAlert.Buttons.Add(TlacidloOrganizacia)

        Dim TlacidloDodaciList As AlertButton = New AlertButton()
        TlacidloDodaciList.Image = My.Resources.vedl
        TlacidloDodaciList.Name = "Dodací list"
        TlacidloDodaciList.Hint = "Nový dodací list"
        XapiAlert.Buttons.Add(TlacidloDodaciList)

        Dim TlacidloZoznamDL As AlertButton = New AlertButton()
        TlacidloZoznamDL.Image = My.Resources.SkladPohyb
        TlacidloZoznamDL.Name = "Zoznam DL"
        TlacidloZoznamDL.Hint = "Zoznam dodacích listov k organizácií"
        XapiAlert.Buttons.Add(TlacidloZoznamDL)
    End Sub
    Private Sub ZobrazitVykazPrace()
        ' Locals are captured by the Shown lambda, which runs after ResetHovorStav has already
        ' cleared the fields.
        Dim org As tOrganizacia = organizacia
        Dim zaciatok As Date = casZaciatok
        Dim koniec As Date = casKoniec
        Dim parametreVp As Fw.Win.EditDetailParametre = New Fw.Win.EditDetailParametre()
        parametreVp.Commit = True
        parametreVp.AplikaciaWin = lAplikaciaWin
        ' The form works in its own unit of work and commits on save.
        parametreVp.Uow = New UnitOfWorkEcoSun(lAplikaciaData)
        parametreVp.UseMyUow = True
        parametreVp.EditMod = Fw.Win.EditMod.emNewObject
        parametreVp.EditObjectType = GetType(tPraca)
        parametreVp.PanelGrid = Nothing
        EditFormPraca = DirectCast(Activator.CreateInstance(GetType(EditPraca), parametreVp), EditPraca)
        ' Marks the new work record as created from a call.
        DirectCast(EditFormPraca.EditObject, tPraca).XapiZaznam = True
        AddHandler EditFormPraca.Shown, Sub(sender As Object, e As EventArgs)
                                            ' The organization is fetched through the form's unit
                                            ' of work, since XPO edits need objects from the same
                                            ' session.
                                            EditFormPraca.BSearchLookUpEditXnoOrga.EditValue = EditFormPraca.EditUnitOfWork.GetObjectByOid(Of tOrganizacia)(org)
                                            EditFormPraca.BLookUpEditXnoVykonal.EditValue = AplikaciaDataEcosun.AktualnaOsobaFromUnit(lAplikaciaData.AktualnyUzivatel, EditFormPraca.EditUnitOfWork, Nothing)
                                            ' Work type "Hot line" and classification "Hotline"
                                            ' are created and committed if missing.
                                            EditFormPraca.BLookUpEditXnoDP.EditValue = GetDruhPracePodlaNazvu("Hot line", True, EditFormPraca.EditUnitOfWork)
                                            EditFormPraca.BLookUpEditXnoPracZarad.EditValue = GetPracaZaradeniePodlaNazvu("Hotline", True, EditFormPraca.EditUnitOfWork)
                                            EditFormPraca.BRadioGroup1.EditValue = False
                                            EditFormPraca.BDateEditZaciatok.EditValue = zaciatok
                                            EditFormPraca.BTimeEditZaciatok.EditValue = zaciatok
                                            EditFormPraca.BDateEditKoniec.EditValue = koniec
                                            EditFormPraca.BTimeEditKoniec.EditValue = koniec
                                            EditFormPraca.BMemoEditPopisPrace.EditValue = "Telefonát ..."
                                            ' Pushes the values set in the editors into the bound
                                            ' record.
                                            EditFormPraca.BindingContext(EditFormPraca.EditCollection).EndCurrentEdit()
                                        End Sub
        EditFormPraca.Show()
    End Sub
    Public Sub TlacidloVykazPrace(sender As Object, e As AlertButtonClickEventArgs)
        ZobrazitVykazPrace()
        CloseAllAlerts()
    End Sub
    Public Sub TlacidloOrganizacia(sender As Object, e As AlertButtonClickEventArgs)
        ' telCislo may be empty after a reset; the lookup also refreshes organizacia and
        ' externyHovor.
        If telCislo Is Nothing Then
            telCislo = NajdiCislo(hovorCislo)
        End If
        ' Only a missing number record warns; a found record opens the form with whatever
        ' organizacia NajdiCislo resolved.
        If telCislo Is Nothing Then
            Fw.Win.Info.Vystraha("Telefónne číslo nie je priradené žiadnej organizácii !")
            Exit Sub
        End If

        Dim parametre As New Fw.Win.EditDetailParametre
        parametre.Commit = True
        parametre.AplikaciaWin = lAplikaciaWin
        parametre.Uow = New UnitOfWorkEcoSun(lAplikaciaData)
        parametre.UseMyUow = True

        parametre.EditMod = Fw.Win.EditMod.emEditObject
        parametre.EditObject = organizacia
        parametre.PanelGrid = Nothing
        Dim EditForm As EditOrganizacia = Activator.CreateInstance(GetType(EditOrganizacia), parametre)
        EditForm.Show()
    End Sub
    Public Sub TlacidloDodaciList(sender As Object, e As AlertButtonClickEventArgs)
        ' Called for its side effect on organizacia; no warning is given, so ParentObject may be
        ' Nothing.
        If telCislo Is Nothing Then
            telCislo = NajdiCislo(hovorCislo)
        End If
        Dim parametre As New Fw.Win.MostikParams
        parametre.ParentObject = organizacia

        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(lAplikaciaWin, 4, parametre)

    End Sub
    Public Sub TlacidloZoznamDL(sender As Object, e As AlertButtonClickEventArgs)
        If telCislo Is Nothing Then
            telCislo = NajdiCislo(hovorCislo)
        End If
        Dim parametre As New Fw.Win.MostikParams
        parametre.ParentObject = organizacia
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(lAplikaciaWin, 5, parametre)

    End Sub
    ''' <summary>
    ''' Always closes the current popup first, so FormMaxCount 1 never holds back the new one.
    ''' </summary>
    Private Sub DisplayXapiAlert(lhovorCislo As String, hovorTyp As String)

        CloseAllAlerts()
        alertInfoXapi = VytvorAlertInfo()

        Dim OrganizaciaText As String = String.Empty
        Dim OsobaText As String = String.Empty
        Dim textMenaKlapiek As String = String.Empty

        ' A non-empty number replaces the stored one and reruns the lookup; an empty one reuses
        ' the previous result.
        If Not String.IsNullOrEmpty(lhovorCislo) Then
            hovorCislo = lhovorCislo
            telCislo = NajdiCislo(hovorCislo)
        End If

        'ak nenašlo telCislo, tak vyhľadáme interných užívateľov s touto klapkou
        If telCislo Is Nothing Then
            textMenaKlapiek = NajdiMenaUzivatelovKlapky(hovorCislo)
        End If

        ' Text lines come from the number record's organization and person; if no record exists,
        ' from the login names of users with that extension.
        If telCislo IsNot Nothing Then
            If telCislo.Organizacia IsNot Nothing Then
                OrganizaciaText = vbCrLf & telCislo.Organizacia.Nazov
            End If
            If telCislo.Osoba IsNot Nothing Then
                OsobaText = vbCrLf & telCislo.Osoba.CeleMeno
            End If
        ElseIf Not String.IsNullOrEmpty(textMenaKlapiek) Then
            OsobaText = vbCrLf & textMenaKlapiek
        End If

        ' These two captions are the only ones that set bolHovor, which later suppresses ring
        ' popups and enables the work report.
        If hovorTyp = "Prichádzajúci" Then
            alertInfoXapi.Image = My.Resources.TelephoneIn
            bolHovor = True
        ElseIf hovorTyp = "Odchádzajúci" Then
            alertInfoXapi.Image = My.Resources.TelephoneOut
            bolHovor = True
        Else
            alertInfoXapi.Image = My.Resources.Telephone_Large
        End If

        alertInfoXapi.Caption = hovorTyp

        ' The underline renders because InitXapiPopup enabled HTML text; with no number the text
        ' stays empty.
        If Not String.IsNullOrEmpty(hovorCislo) Then
            alertInfoXapi.Text = $"<u>{hovorCislo}</u>" & OrganizaciaText & OsobaText
        End If

        Dim formShown As Boolean = False

        ' externyHovor comes from NajdiCislo, where only numbers longer than 4 characters count as
        ' external. Internal calls get no buttons. The delivery-note buttons also require main
        ' form menu text "fenrevel", in any case.
        If externyHovor = False Then
            XapiAlert.Buttons(0).Visible = False
            XapiAlert.Buttons(1).Visible = False
            XapiAlert.Buttons(2).Visible = False
            XapiAlert.Buttons(3).Visible = False
        Else
            XapiAlert.Buttons(0).Visible = True
            XapiAlert.Buttons(1).Visible = True

            If Not IsNothing(Fw.Win.AplikaciaWin.MainForm.MenuText) AndAlso String.Equals(Fw.Win.AplikaciaWin.MainForm.MenuText.ToLower(), "fenrevel") Then
                XapiAlert.Buttons(2).Visible = True
                XapiAlert.Buttons(3).Visible = True
            Else
                XapiAlert.Buttons(2).Visible = False
                XapiAlert.Buttons(3).Visible = False
            End If
        End If

        ' Two or more users joined with a line break, e.g. "eva/" + CRLF + "jan", switch on
        ' AutoHeight.
        XapiAlert.AutoHeight = textMenaKlapiek.Contains(vbCrLf)
        XapiAlert.Show(lMDIForm, alertInfoXapi)
    End Sub


    'funkcia vráti dlhý reťazec, lebo môže byť aj pobočkové číslo dvoch užívateľov
    Private Function NajdiMenaUzivatelovKlapky(cisloHovoru As String) As String
        ' No query runs for an empty number.
        If String.IsNullOrEmpty(cisloHovoru) Then
            Return String.Empty
        End If

        Dim pracovalo As New List(Of String)
        ' Users whose extension equals the number text, sorted by login name.
        Dim listUzivatelov As XPCollectionSun(Of tUzivatel) = New XPCollectionSun(Of tUzivatel)(uow, CriteriaOperator.Parse("Klapka = ?", cisloHovoru), False, New SortProperty("LoginMeno", DevExpress.Xpo.DB.SortingDirection.Ascending))
        For Each uz As tUzivatel In listUzivatelov
            If Not String.IsNullOrWhiteSpace(uz.LoginMeno) Then
                pracovalo.Add(uz.LoginMeno)
            End If
        Next

        ' No matching user gives an empty string.
        Return String.Join("/" & vbCrLf, pracovalo)
    End Function

    Private Function NajdiCislo(cisloHovoru As String) As tKomunikacneCislo
        ' Cleared on each lookup, so a number of four characters or fewer, e.g. "205", counts as
        ' internal and leaves no record.
        externyHovor = False
        komunikacneCislo = Nothing

        If Not String.IsNullOrEmpty(cisloHovoru) Then
            ' Length is read from the hovorCislo field; every caller passes that same field, so
            ' both are the same string.
            If hovorCislo.Length > 4 Then
                externyHovor = True
                ' Matches the normalized number among phone and mobile entries only.
                komunikacneCislo = uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse("CisloNormal = ? and ( TypCisla.TypID= ? or TypCisla.TypID= ? ) ", cisloHovoru, eTypCisla.Telefón, eTypCisla.Mobil))
                If komunikacneCislo IsNot Nothing Then
                    Dim org As tOrganizacia = Nothing
                    ' Organization is taken from the number, else from its branch, else from its
                    ' person.
                    If Not komunikacneCislo.Organizacia Is Nothing Then
                        organizacia = komunikacneCislo.Organizacia
                    Else
                        If Not komunikacneCislo.Prevadzka Is Nothing Then
                            organizacia = komunikacneCislo.Prevadzka.Organizacia
                        Else
                            If Not komunikacneCislo.Osoba Is Nothing Then organizacia = komunikacneCislo.Osoba.Organizacia

                        End If
                    End If

                End If
            End If
        End If

        ' Nothing when no record matched; organizacia then keeps its previous value.
        Return komunikacneCislo
    End Function

    ''' <summary>
    ''' Clicking the popup body opens the number assignment form: a new number prefilled with the
    ''' call number and Telefón type, or the last found record for editing.
    ''' </summary>
    Public Sub PriradCislo(sender As Object, e As AlertClickEventArgs)
        Dim parametre As New Fw.Win.EditDetailParametre
        parametre.EditObjectType = GetType(tKomunikacneCislo)
        parametre.Commit = True
        parametre.AplikaciaWin = lAplikaciaWin
        parametre.Uow = New UnitOfWorkEcoSun(lAplikaciaData)
        Dim EditForm As EditCisloPridel
        If komunikacneCislo Is Nothing Then
            EditForm = New EditCisloPridel(parametre)
            With DirectCast(EditForm.EditObject, tKomunikacneCislo)
                .Cislo = hovorCislo
                ' The type is loaded through the new number's own session, so both objects share
                ' it.
                .TypCisla = CType(.Session, UnitOfWorkEcoSun).FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID=?", eTypCisla.Telefón))
            End With
        Else
            parametre.EditObject = komunikacneCislo
            parametre.EditMod = Fw.Win.EditMod.emEditObject
            EditForm = New EditCisloPridel(parametre)
        End If

        ' Modal, so the form is disposed only after the user closes it.
        EditForm.ShowDialog()
        EditForm.Dispose()
    End Sub

    Private Sub XapiAlert_AlertClick(sender As Object, e As AlertClickEventArgs) Handles XapiAlert.AlertClick
        PriradCislo(sender, e)
    End Sub
    Private Sub XapiAlert_ButtonClick(sender As Object, e As AlertButtonClickEventArgs) Handles XapiAlert.ButtonClick
        ' Names are those given in PridajPopupTlacidla; Option Compare Text makes the match
        ' case-insensitive.
        Select Case e.ButtonName
            Case "Organizácia"
                TlacidloOrganizacia(sender, e)
            Case "Výkaz práce"
                TlacidloVykazPrace(sender, e)
            Case "Dodací list"
                TlacidloDodaciList(sender, e)
            Case "Zoznam DL"
                TlacidloZoznamDL(sender, e)
        End Select
    End Sub
    Private Sub MyAlerter_BeforeFormShow(sender As Object, e As AlertFormEventArgs) Handles XapiAlert.BeforeFormShow
        ' Full opacity for every popup form.
        e.AlertForm.OpacityLevel = 1
    End Sub


    Private Function GetDruhPracePodlaNazvu(ByVal zaradenie As String, ByVal AddNew As Boolean, ByVal luow As UnitOfWorkSun) As tDruhPrace
        ' Matched by Popis; a new entry gets the same text as Nazov and Popis and is committed at
        ' once.
        Dim Polozka As tDruhPrace = luow.FindObject(Of tDruhPrace)(CriteriaOperator.Parse("Popis = ?", zaradenie))
        ' With AddNew False a missing entry returns Nothing.
        If Polozka Is Nothing AndAlso AddNew Then
            Polozka = New tDruhPrace(luow)
            Polozka.Nazov = zaradenie
            Polozka.Popis = zaradenie
            Polozka.SaveAndCommit()
        End If
        Return Polozka
    End Function
    Private Function GetPracaZaradeniePodlaNazvu(ByVal zaradenie As String, ByVal AddNew As Boolean, ByVal luow As UnitOfWorkSun) As tPracaZaradenie
        ' The classification is looked up per person, the current user's person in this unit of
        ' work.
        Dim os As tOsoba = AplikaciaDataEcosun.AktualnaOsobaFromUnit(lAplikaciaData.AktualnyUzivatel, luow, Nothing)
        Dim Polozka As tPracaZaradenie = luow.FindObject(Of tPracaZaradenie)(CriteriaOperator.Parse("Popis = ? And Osoba = ?", zaradenie, os))
        If Polozka Is Nothing AndAlso AddNew Then
            Polozka = New tPracaZaradenie(luow)
            Polozka.Popis = zaradenie
            Polozka.Osoba = os
            Polozka.Datum = Now
            ' A newly created classification is tied to work type "Hot line", created too if
            ' missing.
            Polozka.DruhPrace = GetDruhPracePodlaNazvu("Hot line", True, luow)
            Polozka.SaveAndCommit()
        End If
        Return Polozka
    End Function

    Private Sub EditFormPraca_Shown(sender As Object, e As EventArgs)
        ' Detaches itself so it runs once per subscription; it reads the fields at show time,
        ' unlike the lambda in ZobrazitVykazPrace, and clears organizacia afterwards.
        RemoveHandler EditFormPraca.Shown, AddressOf EditFormPraca_Shown
        EditFormPraca.BSearchLookUpEditXnoOrga.EditValue = EditFormPraca.EditUnitOfWork.GetObjectByOid(Of tOrganizacia)(organizacia)
        EditFormPraca.BLookUpEditXnoVykonal.EditValue = AplikaciaDataEcosun.AktualnaOsobaFromUnit(lAplikaciaData.AktualnyUzivatel, EditFormPraca.EditUnitOfWork, Nothing)
        EditFormPraca.BLookUpEditXnoDP.EditValue = GetDruhPracePodlaNazvu("Hot line", True, EditFormPraca.EditUnitOfWork)
        EditFormPraca.BLookUpEditXnoPracZarad.EditValue = GetPracaZaradeniePodlaNazvu("Hotline", True, EditFormPraca.EditUnitOfWork)
        EditFormPraca.BRadioGroup1.EditValue = False
        EditFormPraca.BDateEditZaciatok.EditValue = casZaciatok
        EditFormPraca.BTimeEditZaciatok.EditValue = casZaciatok
        EditFormPraca.BDateEditKoniec.EditValue = casKoniec
        EditFormPraca.BTimeEditKoniec.EditValue = casKoniec
        EditFormPraca.BMemoEditPopisPrace.EditValue = "Telefonát ..."
        EditFormPraca.BindingContext(EditFormPraca.EditCollection).EndCurrentEdit()
        Me.organizacia = Nothing
    End Sub
End Class
