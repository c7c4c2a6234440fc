' Checks the program's license key against an online web service, and wraps the discount-entry
' dialog and discount notices for sales documents. WebKontrolaKluca copies license parameters into
' the shared oOnlineKontrola object and calls GetLicencnyKlucOver. If no different key comes back,
' it asks VyziadajLicenciuNew about a pending activation request. Results travel only through
' oOnlineKontrola fields, and MamNovyKluc is raised after a background run completes.
' ZlavyHelperWinBase shows the discount dialog, and ZlavyHelperWinOasis adds item and document
' discount rules, leaving the calculations to ZlavyHelperDataOasis and reporting the text it fills
' in. Option Compare Text makes string comparisons here case-insensitive.
Option Compare Text

Public Class WebKontrolaKluca
    Implements IDisposable

    ''' <summary>
    ''' NaplnParametre and both web calls dereference this without a check, so the constructor must
    ''' receive a non-Nothing application for any check to run.
    ''' </summary>
    Private oaplikaciawin As AplikaciaWinEcoSun

    Public Sub New(laplikaciawin As AplikaciaWinEcoSun)
        oaplikaciawin = laplikaciawin
    End Sub

    ''' <summary>
    ''' Runs the whole check on the caller's thread, blocking during the web calls and raising no
    ''' MamNovyKluc event; the caller reads oOnlineKontrola afterwards.
    ''' </summary>
    Public Sub spustKontroly()
        KontrolaOnlineWebLicencie()
    End Sub

    ''' <summary>
    ''' The worker is created on first use; a call made while a run is still in progress is ignored
    ''' rather than queued.
    ''' </summary>
    Public Sub spustBWKontroly()
        If BackgroundWorkerKontrolaLicencie Is Nothing Then
            ' Assigning the WithEvents field attaches the DoWork and RunWorkerCompleted handlers
            ' declared with Handles below.
            BackgroundWorkerKontrolaLicencie = New ComponentModel.BackgroundWorker

        End If
        If Not BackgroundWorkerKontrolaLicencie.IsBusy Then
            BackgroundWorkerKontrolaLicencie.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Carries no data and is raised after every background run, whether or not a key was found, so
    ''' subscribers must read MamNovyKluc and InfoZOnlineWebu from oOnlineKontrola.
    ''' </summary>
    Public Event MamNovyKluc()

    Private WithEvents BackgroundWorkerKontrolaLicencie As ComponentModel.BackgroundWorker

    Private Sub BackgroundWorkerKontrolaLicencie_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerKontrolaLicencie.DoWork

        ' Runs on a worker thread; BackgroundWorker catches any exception thrown here and hands it
        ' to RunWorkerCompleted in e.Error.
        KontrolaOnlineWebLicencie()

    End Sub

    Private Sub BackgroundWorkerKontrolaLicencie_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerKontrolaLicencie.RunWorkerCompleted

        If oaplikaciawin IsNot Nothing Then
            RaiseEvent MamNovyKluc()
        Else
        End If


    End Sub

    ''' <summary>
    ''' Builds a WinLicencie from the application's license data and its own organization, then
    ''' copies the ICO, license string, request OID and ID, and the current activation key into
    ''' oOnlineKontrola. The license owner's ICO takes priority; for example, an empty owner ICO
    ''' makes the configured organization's ICO the one sent to the service.
    ''' </summary>
    Private Sub NaplnParametre()
        Using WinLic = New WinLicencie(oaplikaciawin,
                      DirectCast(oaplikaciawin.AplikaciaData, Data.AplikaciaDataEcosun).Licencie,
                      DirectCast(oaplikaciawin.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia)
            WinLic.OverSpravnostKluca(False)
            If String.IsNullOrEmpty(WinLic.WriteLic.LicenciaVlastnikICO) Then
                oaplikaciawin.SpolocneAppWin.oOnlineKontrola.IcoLicencie = WinLic.lNastavenaOrganizacia.ICO
            Else
                oaplikaciawin.SpolocneAppWin.oOnlineKontrola.IcoLicencie = WinLic.WriteLic.LicenciaVlastnikICO
            End If
            oaplikaciawin.SpolocneAppWin.oOnlineKontrola.LicencnyString = Data.DataLicencie.dajPrec(WinLic.getLicString)
            ' Stored as text; skusZiadostPoriesit later exits early when this string is empty.
            oaplikaciawin.SpolocneAppWin.oOnlineKontrola.OidZiadosti = WinLic.WriteLic.OidZiadosti.ToString
            oaplikaciawin.SpolocneAppWin.oOnlineKontrola.IdZiadosti = WinLic.WriteLic.IdZiadosti
            oaplikaciawin.SpolocneAppWin.oOnlineKontrola.AktualnyKluc = WinLic.AktivacnyKluc
        End Using
    End Sub

    ''' <summary>
    ''' Clears the three outputs after refreshing parameters, so a result from an earlier run never
    ''' survives this one.
    ''' </summary>
    Private Sub KontrolaOnlineWebLicencie()
        NaplnParametre()
        oaplikaciawin.SpolocneAppWin.oOnlineKontrola.InfoZOnlineWebu = String.Empty
        oaplikaciawin.SpolocneAppWin.oOnlineKontrola.MamNovyKluc = False
        oaplikaciawin.SpolocneAppWin.oOnlineKontrola.NovyKluc = String.Empty
        ' Without an ICO the service is not contacted and every output stays cleared, including an
        ' empty InfoZOnlineWebu.
        If String.IsNullOrEmpty(oaplikaciawin.SpolocneAppWin.oOnlineKontrola.IcoLicencie) Then Exit Sub

        Dim url As String = oaplikaciawin.AplikaciaData.SpolocneAppData.EswWebServiceUrl
        Dim response As Fw.Data.EswWebService.sKlucOdpoved = Nothing
        Dim msgError As String = String.Empty
        ' Any failure, network errors included, is logged and turned into a message naming the URL
        ' and method, and response stays Nothing.
        Try

            Using eswWS As New Fw.Data.EswWebService.EswMonitor
                Dim dataX As New Fw.Data.EswWebService.sKlucX
                dataX.IdZiadosti = oaplikaciawin.SpolocneAppWin.oOnlineKontrola.IdZiadosti
                dataX.OidZiadosti = oaplikaciawin.SpolocneAppWin.oOnlineKontrola.OidZiadosti
                dataX.LicString = oaplikaciawin.SpolocneAppWin.oOnlineKontrola.LicencnyString
                dataX.IcoPreKoho = oaplikaciawin.SpolocneAppWin.oOnlineKontrola.IcoLicencie
                dataX.Datum = Now
                eswWS.Url = url
                response = eswWS.GetLicencnyKlucOver(dataX)
            End Using
        Catch ex As Exception
            Fw.Data.GlobalDataError.WriteErrorLog(ex, oaplikaciawin.AplikaciaData)
            msgError = "Chyba online preverovania " & url & ".GetLicencnyKluc" & vbCrLf & ex.Message
        End Try


        ' Both failure cases copy msgError, so a Nothing response returned without an exception
        ' leaves InfoZOnlineWebu empty.
        If response Is Nothing Or Not String.IsNullOrEmpty(msgError) Then
            oaplikaciawin.SpolocneAppWin.oOnlineKontrola.InfoZOnlineWebu = msgError
        ElseIf response IsNot Nothing Then
            ' A nonzero Problem records nothing and skips the pending-request query, so the
            ' outputs stay cleared.
            If response.Problem <> 0 Then
            Else
                If Not String.IsNullOrEmpty(response.IdKluca) Then
                    ' A key counts as new only when it differs from the installed one, compared
                    ' case-insensitively. For example, if the service returns the key already in
                    ' use, MamNovyKluc stays False and control falls through to
                    ' skusZiadostPoriesit.
                    If response.IdKluca <> oaplikaciawin.SpolocneAppWin.oOnlineKontrola.AktualnyKluc Then
                        oaplikaciawin.SpolocneAppWin.oOnlineKontrola.NovyKluc = response.IdKluca
                        oaplikaciawin.SpolocneAppWin.oOnlineKontrola.MamNovyKluc = True
                        If response.jeVybavenaZiadost Then
                            oaplikaciawin.SpolocneAppWin.oOnlineKontrola.jeVybavenaZiadost = True
                        End If

                    End If
                End If
                ' Reached when IdKluca was empty or matched the current key; only then is the
                ' pending activation request queried.
                If Not oaplikaciawin.SpolocneAppWin.oOnlineKontrola.MamNovyKluc Then
                    skusZiadostPoriesit(oaplikaciawin.SpolocneAppWin.oOnlineKontrola.IcoLicencie)
                End If
            End If
        End If

    End Sub



    ''' <summary>
    ''' Queries the pending activation request by ICO and request OID and leaves one outcome in
    ''' oOnlineKontrola: an error text, a new key, or the operator's answer or info text. It does
    ''' nothing when no request OID exists.
    ''' </summary>
    Private Sub skusZiadostPoriesit(ByVal IcoPreKohoChcem As String)

        If String.IsNullOrEmpty(oaplikaciawin.SpolocneAppWin.oOnlineKontrola.OidZiadosti) Then Exit Sub

        Dim FAULTSTRING As String = String.Empty
        Dim OPsystem As String = String.Empty
        Dim url As String = oaplikaciawin.AplikaciaData.SpolocneAppData.EswWebServiceUrl
        ' Starts as a fresh instance, so it becomes Nothing only when the service itself returns
        ' Nothing.
        Dim LicenciaResponse As New Fw.Data.EswWebService.sLicencieOdpoved

        Dim zakazanaVerzia As String

        Try
            Using proxyDaneObrana As New Fw.Data.EswWebService.EswMonitor()
                proxyDaneObrana.Url = url
                Dim LicRequestX As New Fw.Data.EswWebService.sLicencieX
                LicRequestX.lIco = IcoPreKohoChcem
                LicRequestX.OidZiadosti = oaplikaciawin.SpolocneAppWin.oOnlineKontrola.OidZiadosti

                LicenciaResponse = proxyDaneObrana.VyziadajLicenciuNew(LicRequestX)
            End Using


        Catch ex As Exception
            Fw.Data.GlobalDataError.WriteErrorLog(ex, oaplikaciawin.AplikaciaData)
            FAULTSTRING = "Chyba služby online aktivácie " & url & ".VyziadajLicenciuNew" & vbCrLf & ex.Message

        End Try
        ' Built after the call so that every message variant below ends with the request number.
        zakazanaVerzia = "Číslo žiadosti:" & oaplikaciawin.SpolocneAppWin.oOnlineKontrola.IdZiadosti


        If LicenciaResponse Is Nothing Or Not String.IsNullOrEmpty(FAULTSTRING) Then
            oaplikaciawin.SpolocneAppWin.oOnlineKontrola.InfoZOnlineWebu = FAULTSTRING
        ElseIf LicenciaResponse IsNot Nothing Then

            If LicenciaResponse.Problem <> 0 Then
                ' Combines the service's problem description, its numeric error ID, a notice that
                ' the request is still pending, and the request number.
                oaplikaciawin.SpolocneAppWin.oOnlineKontrola.InfoZOnlineWebu = LicenciaResponse.PopisProblemu & vbCrLf & vbCrLf & "ID chyby (" & LicenciaResponse.Problem.ToString & ")" & vbCrLf & "Vaša žiadosť o aktiváciu ešte nie je vybavená." & vbCrLf & zakazanaVerzia
            Else
                ' Unlike the first call, this key is accepted without comparing it to the
                ' installed key.
                If LicenciaResponse.mamKluc Then

                    oaplikaciawin.SpolocneAppWin.oOnlineKontrola.NovyKluc = LicenciaResponse.AktivacnyKluc
                    oaplikaciawin.SpolocneAppWin.oOnlineKontrola.MamNovyKluc = True
                Else
                    ' The operator's answer is preferred, and PopisInfo is shown only when that
                    ' answer is empty.
                    If Not String.IsNullOrEmpty(LicenciaResponse.odpoved) Then
                        oaplikaciawin.SpolocneAppWin.oOnlineKontrola.InfoZOnlineWebu = "Odpoveď na žiadosť o aktiváciu:" & vbCrLf & zakazanaVerzia & vbCrLf & vbCrLf & "Info od operátora:" & vbCrLf & LicenciaResponse.odpoved
                    Else
                        oaplikaciawin.SpolocneAppWin.oOnlineKontrola.InfoZOnlineWebu = "Odpoveď na žiadosť o aktiváciu:" & vbCrLf & zakazanaVerzia & vbCrLf & String.Empty & vbCrLf & LicenciaResponse.PopisInfo
                    End If

                End If
            End If
        End If
    End Sub

#Region "IDisposable Support"
    ''' <summary>
    ''' Set on the first Dispose call so that later calls do nothing.
    ''' </summary>
    Private disposedValue As Boolean ' Aby sa zistili nadbytočné volania

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Only the worker is disposed; the application object passed in is not owned here.
        If Not disposedValue Then
            If disposing Then
                If BackgroundWorkerKontrolaLicencie IsNot Nothing Then
                    BackgroundWorkerKontrolaLicencie.Dispose()
                End If
            End If
        End If
        disposedValue = True
    End Sub


    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub
#End Region

End Class

Public Class ZlavyHelperWinBase
    Public oZlavyHelperDataBase As Data.ZlavyHelperDataBase
    Public AplikaciaWin As Fw.Win.AplikaciaWin
    ''' <summary>
    ''' Copied onto each dialog before it is shown.
    ''' </summary>
    Public NekontrolovatHranice As Boolean = False

    Public Sub New(laplikaciawin As Fw.Win.AplikaciaWin, lZlavyHelperDataBase As Data.ZlavyHelperDataBase)
        oZlavyHelperDataBase = lZlavyHelperDataBase
        AplikaciaWin = laplikaciawin
    End Sub

    ''' <summary>
    ''' Creates a new modal ZadajZlavu for every call, initialized from the discount parameters.
    ''' </summary>
    Public Function ZobrazOknoNaZadanie(lParamZlavy As Data.tParamZlavy) As DialogResult

        Dim zadajZlavuForm As New ZadajZlavu(AplikaciaWin)
        zadajZlavuForm.Inicializuj(lParamZlavy)
        zadajZlavuForm.NekontrolovatHranice = NekontrolovatHranice
        Return zadajZlavuForm.ShowDialog

    End Function

    ''' <summary>
    ''' On OK, the result is VybranaHodnota read back from the same parameter object after the
    ''' dialog closes. Any other dialog result returns the data helper's ZlaOdpoved, which lets
    ''' callers tell a cancel apart from a chosen value.
    ''' </summary>
    Public Overridable Function DajZlavuOknom(lParamZlavy As Data.tParamZlavy) As Decimal

        ' Nothing is zero for Decimal, and both branches below overwrite it.
        DajZlavuOknom = Nothing
        If ZobrazOknoNaZadanie(lParamZlavy) = Windows.Forms.DialogResult.OK Then
            DajZlavuOknom = lParamZlavy.VybranaHodnota
        Else
            DajZlavuOknom = oZlavyHelperDataBase.ZlaOdpoved
        End If

    End Function

    Public Sub OznamZlavu(textOznamu As String)

        Fw.Win.Info.Oznam(textOznamu)

    End Sub
End Class

Public Class ZlavyHelperWinOasis
    Inherits ZlavyHelperWinBase

    Public Const STR_Zusit_doklad_zlavy As String = "Najskôr je potrebné zrušiť dokladové zľavy!"
    Public Const STR_Zusit_polozkove_zlavy As String = "Najskôr je potrebné zrušiť všetky položkové zľavy!"

    Public DajOznam As Boolean = True
    ''' <summary>
    ''' Shared text buffer. Each public method clears it before passing it ByRef to the data helper,
    ''' so notice text from an earlier call does not leak in.
    ''' </summary>
    Private textPouzitejZlavy As String = String.Empty
    ''' <summary>
    ''' The cast holds because the constructor always supplies a ZlavyHelperDataOasis; assigning
    ''' another type to the public base field would make it throw InvalidCastException.
    ''' </summary>
    Public ReadOnly Property oZlavyHelperDataOasis As Data.ZlavyHelperDataOasis
        Get
            Return DirectCast(oZlavyHelperDataBase, Data.ZlavyHelperDataOasis)
        End Get
    End Property



    Public Sub New(laplikaciawin As Fw.Win.AplikaciaWin)

        ' The application's AplikaciaData must be an AplikaciaDataEcosun, or DirectCast throws.
        MyBase.New(laplikaciawin, New Data.ZlavyHelperDataOasis(DirectCast(laplikaciawin.AplikaciaData, Data.AplikaciaDataEcosun)))

    End Sub


    Private Function DajIndividualnuZlavuNaDokladu() As Decimal
        DajIndividualnuZlavuNaDokladu = Nothing
        Dim lIndividualDokldovaZlava As Data.tParamZlavy = oZlavyHelperDataOasis.IndividualnDokldovaZlava
        Return DajZlavuOknom(lIndividualDokldovaZlava)

    End Function
    ''' <summary>
    ''' A zero percento (the Nothing default for Decimal) opens the dialog; any nonzero value is
    ''' returned as is. For example, TempIndividZlava = 5 returns 5 without a dialog.
    ''' </summary>
    Private Function DajIndividualnuZlavuNaPolozku(pol As Data.tPol, Optional percento As Decimal = Nothing) As Decimal
        DajIndividualnuZlavuNaPolozku = Nothing
        Dim lIndividualPolozkovaZlava As Data.tParamZlavy = oZlavyHelperDataOasis.IndividualnPolozkovaZlava(pol)
        If percento = Nothing Then
            DajIndividualnuZlavuNaPolozku = DajZlavuOknom(lIndividualPolozkovaZlava)
        Else
            DajIndividualnuZlavuNaPolozku = percento
        End If


    End Function
    Private Function ZakaznickaZlavu(lZakaznickaDokladovaZlava As Data.tParamZlavy) As Decimal
        ZakaznickaZlavu = Nothing
        Return DajZlavuOknom(lZakaznickaDokladovaZlava)

    End Function

    Private Function DajZakaznickuZlavuNaDokladu() As Decimal
        DajZakaznickuZlavuNaDokladu = Nothing
        Dim lZakaznickaDokldovaZlava As Data.tParamZlavy = oZlavyHelperDataOasis.zakaznickaDokldovaZlava
        Return ZakaznickaZlavu(lZakaznickaDokldovaZlava)

    End Function



    ''' <summary>
    ''' Acts only when the item has no quantity-purchase discount yet. With oznam True the text is
    ''' shown and the ByRef argument is left unchanged; with False the text goes back to the caller
    ''' instead.
    ''' </summary>
    Public Sub UrobZlavuTovarOdber(EditPolozka As Data.tPol, Optional ByRef ptextPouzitejZlavy As String = "", Optional oznam As Boolean = True)

        If EditPolozka.ZlavaTovarOdberPercento = Nothing Then
            textPouzitejZlavy = String.Empty
            oZlavyHelperDataOasis.UrobZlavuTovarOdber(EditPolozka, textPouzitejZlavy, Nothing)
            If oznam Then
                OznamZlavu(textPouzitejZlavy)
            Else
                ptextPouzitejZlavy = textPouzitejZlavy
            End If
        End If

    End Sub


    ''' <summary>
    ''' Uses the same data method with a category, but shows no notice and leaves the text only in
    ''' the shared field.
    ''' </summary>
    Public Sub UrobZlavuTovarKategoria(EditPolozka As Data.tPol, Kategoria As Data.tKategoriaZlava)
        If EditPolozka.ZlavaTovarOdberPercento = Nothing Then
            textPouzitejZlavy = String.Empty
            oZlavyHelperDataOasis.UrobZlavuTovarOdber(EditPolozka, textPouzitejZlavy, Kategoria)

        End If

    End Sub

    ''' <summary>
    ''' Acts only when the item's individual percentage is zero; otherwise textZlavy is overwritten
    ''' with a "not applied" message. The notice appears only when a display flag is set and the
    ''' global setting does not suppress it.
    ''' </summary>
    Public Sub UrobZlavuIndPolozkovu(EditPolozka As Data.tPol, Optional ByRef textZlavy As String = Nothing, Optional zobrazitOznamPreKazduPol As Boolean = False, Optional jedinaPolozka As Boolean = False, Optional ByRef pocetUplZliav As Integer = Integer.MinValue)
        If EditPolozka.ZlavaIndividPercento = Nothing Then
            textPouzitejZlavy = String.Empty
            ' The percentage argument is evaluated first, so the dialog appears before the data
            ' helper runs, and a cancel passes ZlavyHelperDataOasis's ZlaOdpoved value as the
            ' percentage.
            oZlavyHelperDataOasis.UrobZlavuIndPolozkovu(EditPolozka, DajIndividualnuZlavuNaPolozku(EditPolozka, EditPolozka.TempIndividZlava), textPouzitejZlavy, textZlavy, pocetUplZliav)
            If zobrazitOznamPreKazduPol Or jedinaPolozka Then
                If Not DirectCast(EditPolozka.oAplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis.NeoznamujUplatnenieIndividZlavy Then

                    OznamZlavu(textPouzitejZlavy)
                End If
            End If
        Else
            textZlavy = "Na jednu alebo viac položiek nebola zľava uplatnená. "
        End If
    End Sub
    ''' <summary>
    ''' Shows no notice in any branch. A blocked price sets a refusal message, and an existing
    ''' quantity discount leaves tZlavaText untouched.
    ''' </summary>
    Public Sub UrobZlavuMnozsPolozkovu(EditPolozka As Data.tPol, Optional ByRef tZlavaText As String = "")
        If EditPolozka.BlokovanaCena Then
            tZlavaText = "Nie je možné uplatniť množstevnú zľavu - položka má blokovanú cenu. "
        Else
            If EditPolozka.ZlavaMnozstevnaPercento = Nothing Then
                textPouzitejZlavy = String.Empty
                oZlavyHelperDataOasis.UrobZlavuMnozsPolozkovu(EditPolozka, textPouzitejZlavy)
            End If
        End If
    End Sub

    Public Sub UrobZlavuIndDokladovu(lEditDoklad As Data.tDoklad)

        ' Allowed when multiple document discounts are permitted, or when they are not and none is
        ' applied yet. For example, with the restriction on and a 3% turnover discount present,
        ' the prohibition notice is shown.
        If Not lEditDoklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NedovolitViacDokladovychZliav OrElse (lEditDoklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NedovolitViacDokladovychZliav And Not JeUplatnenaZlavaNaDoklad(lEditDoklad)) Then
            ' A nonzero individual percentage already on the document makes the call do nothing,
            ' with no notice.
            If lEditDoklad.ZlavaIndividPercento = Nothing Then

                textPouzitejZlavy = String.Empty
                ' DajIndividualnuZlavuNaDokladu is called here as an argument, so the dialog
                ' appears at this point.
                oZlavyHelperDataOasis.UrobZlavuIndDokladovu(lEditDoklad, DajIndividualnuZlavuNaDokladu, textPouzitejZlavy)
                OznamZlavu(textPouzitejZlavy)

            End If
        Else
            Fw.Win.Info.Zakaz("Nie je možné uplatniť viac dokladových zliav")
        End If

    End Sub

    Public Sub UrobZlavuObratDokladovu(lEditDoklad As Data.tDoklad)

        If Not lEditDoklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NedovolitViacDokladovychZliav OrElse (lEditDoklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NedovolitViacDokladovychZliav And Not JeUplatnenaZlavaNaDoklad(lEditDoklad)) Then
            If lEditDoklad.ZlavaObratPercento = Nothing Then
                textPouzitejZlavy = String.Empty

                With DirectCast(lEditDoklad.oAplikaciaData(), Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis
                    Dim UplatnitZOdberAObratZlavyVyssiu As Boolean = .UplatnitZOdberAObratZlavyVyssiu
                    ' Stays zero when the higher-of-two rule is off, and the AndAlso below makes
                    ' the comparison irrelevant in that case.
                    Dim obratZlavaNaDoklade As Decimal
                    If UplatnitZOdberAObratZlavyVyssiu Then
                        obratZlavaNaDoklade = oZlavyHelperDataOasis.DajObratovuZlavuNaDoklade(lEditDoklad, textPouzitejZlavy)
                    End If
                    ' Example with the rule on: customer 5 and turnover 3 apply the customer
                    ' discount, while customer 2 and turnover 3 apply turnover. Equal values go to
                    ' turnover because the test is strictly greater.
                    If oZlavyHelperDataOasis.ZakaznickaZlavaNaDoklad > obratZlavaNaDoklade AndAlso UplatnitZOdberAObratZlavyVyssiu Then
                        oZlavyHelperDataOasis.UrobZlavuZakaznickaDokladovu(lEditDoklad, oZlavyHelperDataOasis.ZakaznickaZlavaNaDoklad, textPouzitejZlavy)
                    Else
                        oZlavyHelperDataOasis.UrobZlavuObratDokladovu(lEditDoklad, textPouzitejZlavy)
                    End If


                    If UplatnitZOdberAObratZlavyVyssiu Then
                        ' When the rule is on, the notice adds a line saying the higher of the
                        ' customer and turnover discounts was used.
                        OznamZlavu(textPouzitejZlavy & vbCrLf & " (Pri uplatnení odberateľskej alebo obratovej zľavy bola uplatnená tá vyššia.)")
                    Else
                        OznamZlavu(textPouzitejZlavy)

                    End If
                End With
            End If
        Else
            Fw.Win.Info.Zakaz("Nie je možné uplatniť viac dokladových zliav")
        End If

    End Sub

    ''' <summary>
    ''' Removes document discounts with no precondition and always shows the resulting text.
    ''' </summary>
    Public Sub ZrusZlavyDokladove(EditDokladVE As Data.tDoklad)

        textPouzitejZlavy = String.Empty
        oZlavyHelperDataOasis.ZrusZlavyDokladove(EditDokladVE, textPouzitejZlavy)
        OznamZlavu(textPouzitejZlavy)

    End Sub
    ''' <summary>
    ''' Item discounts cannot be removed while any document discount total is nonzero; the warning
    ''' is shown instead and nothing changes.
    ''' </summary>
    Public Sub ZrusZlavyPolozkove(EditPolozka As Data.tPol, lDoklad As Data.tDoklad, Optional PrepocetDokladu As Boolean = True)

        If lDoklad.ZlavaDokladCelkom <> 0 Or lDoklad.CmZlavaDokladCelkom <> 0 Then
            Fw.Win.Info.Vystraha(STR_Zusit_doklad_zlavy)
        Else

            textPouzitejZlavy = String.Empty
            oZlavyHelperDataOasis.ZrusZlavyPolozkove(EditPolozka, textPouzitejZlavy, PrepocetDokladu)
            OznamZlavu(textPouzitejZlavy)

        End If

    End Sub


    ''' <summary>
    ''' Checks only the individual, turnover and partner percentages, and counts only positive
    ''' values.
    ''' </summary>
    Function JeUplatnenaZlavaNaDoklad(doklad As Data.tDoklad) As Boolean
        If doklad.ZlavaIndividPercento > 0 Then Return True
        If doklad.ZlavaObratPercento > 0 Then Return True
        If doklad.ZlavaPartnerPercento > 0 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Covers only tDokladFS, tDokladOPF and tDokladCPCD, and returns False for any other document
    ''' type. Cast throws if Polozky holds anything that is not a tPol.
    ''' </summary>
    Function JeUplatnenaIndZlavaNaPol(doklad As Data.tDoklad) As Boolean
        If TypeOf doklad Is Data.tDokladFS AndAlso DirectCast(doklad, Data.tDokladFS).Polozky.Cast(Of Data.tPol).Where(Function(pol) pol.ZlavaIndividPercento > 0).Any Then Return True
        If TypeOf doklad Is Data.tDokladOPF AndAlso DirectCast(doklad, Data.tDokladOPF).Polozky.Cast(Of Data.tPol).Where(Function(pol) pol.ZlavaIndividPercento > 0).Any Then Return True
        If TypeOf doklad Is Data.tDokladCPCD AndAlso DirectCast(doklad, Data.tDokladCPCD).Polozky.Cast(Of Data.tPol).Where(Function(pol) pol.ZlavaIndividPercento > 0).Any Then Return True
        Return False
    End Function

End Class
