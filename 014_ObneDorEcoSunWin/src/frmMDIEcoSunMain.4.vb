' Drives the main MDI window. On Load it sets menu visibility from application data and user
' permissions, chooses the active module, may run the VTZ wizard, loads the accounting period and
' navigation, and adds the optional bank, Base and phone-exchange services. Periods are keyed as
' "year;period;moduleType". ZmenRokyPoStarte and the two ZmenRoky overloads look up, or generate,
' the AplikaciaWin for a key and swap Me.AplikaciaWin and Me.AplikaciaData to it. Module buttons
' route through PrepniAplikaciu, and PrepniAplikaciuAkTreba clicks one of them itself when the
' current module has no licence. Option Compare Text makes the string comparisons here ignore
' case.
Option Compare Text

Imports DevExpress.XtraBars
Imports Redemption
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO

Partial Public Class frmMDIEcoSunMain
    Inherits ObneDor.Fw.Win.bMDIMain

    ''' <summary>
    ''' Nothing runs in design mode. The order matters: the module type is set before
    ''' ZmenRokyPoStarte and zmenAppWin, which both read SpolocneAppBase.Typ. If the VTZ wizard is
    ''' cancelled, the method returns early, so everything after the wizard is skipped, including
    ''' deleting vtz.default, loading the period, resetting the menu and attaching the developer
    ''' handlers.
    ''' </summary>
    Private Sub frmMDIEcoSunMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Not Systemove.IsDesignMode Then
            BarButtonItemTelefonnyZoznam.Visibility = If(AplikaciaDataEcoSun.SpolocneAppData.ObneDorDat, BarItemVisibility.Always, BarItemVisibility.Never)

            If IO.File.Exists("Dev.ico") Then
                Icon = New Icon("Dev.ico")
            End If

            If Me.AplikaciaData.SpolocneAppData.Ticket Then
                ' A Redemption RDO session is created and released straight away, before
                ' NastavTicketUzivatelov, and no reference to it is kept.
                Dim oRDOSesia As RDOSession = RedemptionLoader.new_RDOSession()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(oRDOSesia)
                NastavTicketUzivatelov(Me.AplikaciaData)
            End If

            If Systemove.IsDebugMode Or Systemove.VyvojarskyMod Then
                BarSYSTEMVyvojar.Visibility = BarItemVisibility.Always
            Else
                BarSubItemLuboRozlozenie.Visibility = BarItemVisibility.Never
            End If

            Try
                ' The permission lookup is in a Try block. Any exception shows a warning and
                ' leaves the import/export submenu's Enabled state as it was.
                Dim mDovolVyvojarov As Boolean = Me.AplikaciaData.AktualnyUzivatel.AktualneOpravnenia("SystemExportImportNastaveni").Pristup = ePristup.UplneOpravnenie
                Me.BarSubItemImportExportNastaveni.Enabled = mDovolVyvojarov
            Catch ex As Exception
                Info.Vystraha(My.Resources.MdiNespravneOpravnenia)
            End Try

            ' A demo default module overrides the user's setting. Only when it is Neznamy does
            ' ZmenAplikaciuAkTreba work out the type from the last module the user used.
            If StatickeGlobalnePremenne.DemoDefaultModul = eAplikaciaTyp.Neznamy Then
                Me.AplikaciaData.SpolocneAppBase.Typ = DataSpolfunEcoSun.ZmenAplikaciuAkTreba(AplikaciaDataEcoSun.Nastavenia.Uzivatel.PoslednyPouzityModul, AplikaciaDataEcoSun)
            Else
                Me.AplikaciaData.SpolocneAppBase.Typ = StatickeGlobalnePremenne.DemoDefaultModul
            End If

            If AplikaciaDataEcoSun.Nastavenia.Uzivatel.NacitavatKrPriStarte Then
                AplikaciaDataEcoSun.SpolocneAppDataEcoSun.NacitajKurzListokNaPozadi()
            End If

            If ApiTatrabanka.AktivneApiTB(AplikaciaDataEcoSun) Then
                ' The Using block disposes the logger as soon as the bank data refresh returns.
                Using lLogger = Logger.GetLogger(AplikaciaDataEcoSun, "ApiTatrabanky_BV", False, True, True, "txt", "")
                    Dim lNastaveniaPu As tNastaveniaPuGlobal = AplikaciaDataEcoSun.Nastavenia.GlobalPu
                    ApiTatrabanka.RefreshDatzBanky(lNastaveniaPu, lLogger)
                End Using
            End If

            If BaseLinker.SkontrolujNapojeniaNaBase(AplikaciaDataEcoSun) Then
                BaseLinker.InicializujBaseHodnoty(AplikaciaDataEcoSun)
                BaseLinker.ZazipujLogyFireAndForget(AplikaciaDataEcoSun)
            End If

            ' When ZatvoritDoSysTray is set, the close button works in silent mode.
            CloseButtonIsSilentMode = AplikaciaDataEcoSun.Nastavenia.Uzivatel.ZatvoritDoSysTray

            ' V pripade zapnutia vtz to vyvolam sprievodcu.
            If StatickeGlobalnePremenne.DemoDefaultModul = eAplikaciaTyp.VTZ Then
                Dim lVtzIni As New VTZWizardForm(Me.AplikaciaData)
                ' The wizard is disposed before its result is read. Every result except Cancel
                ' reloads the licences and the global settings, so later steps see what the wizard
                ' wrote.
                Dim lVysledok As System.Windows.Forms.DialogResult = lVtzIni.ShowDialog()
                lVtzIni.Dispose()

                Select Case lVysledok
                    Case System.Windows.Forms.DialogResult.Cancel
                        Exit Sub
                    Case Else
                        Me.AplikaciaData.LicencieReload()
                        AplikaciaDataEcoSun.Nastavenia.Global.Reload()
                End Select
            End If

            ' Vymazanie vtz.default
            Dim lFiZmaz As New System.IO.FileInfo(System.IO.Path.Combine(Application.StartupPath, "vtz.default"))
            ' vtz.default in the startup folder is deleted on every Load that gets this far,
            ' whether or not the wizard ran.
            If lFiZmaz.Exists Then
                lFiZmaz.Delete()
            End If

            If Me.AplikaciaData.SpolocneAppData.Kaktus Then
                DataSpolfunEcoSun.AktualizujWfsReakcie(Me.AplikaciaData)
            End If

            If Not Me.AplikaciaData.NastaveniaFw.Uzivatel.PlanjuceInfoOkno Then
                BarButtonItemFloatWindInfo.Enabled = False
            End If

            ' Nahadim rok
            If Systemove.IsDebugMode Or Me.AplikaciaData.SpolocneAppData.RokyDat Then
                ' ZmenRokyPoStarte sets NacitaneRoky to True. The private ZmenRoky needs this
                ' flag, so period switching works only on this debug or RokyDat path.
                ZmenRokyPoStarte()
                BarEditItemObdobie.Visibility = BarItemVisibility.Always
            End If

            zmenAppWin(AplikaciaDataEcoSun.SpolocneAppBase.Typ)

            HlavneMenuReset()

            ' Only the first checked BarCheckItem in the module submenu sets the submenu caption;
            ' the loop stops there.
            For Each item As DevExpress.XtraBars.BarItemLink In Me.BarSubItemModul.ItemLinks
                If TypeOf item Is BarCheckItemLink Then
                    If CType(item.Item, BarCheckItem).Checked Then
                        zmenNadpisModulSubmenu((item.Item))
                        Exit For
                    End If
                End If
            Next

            NacitajNavBarExpanded()

            Navigacia(MenuText.ToLower())

            ' The developer handlers are attached here, after the early exit for a cancelled VTZ
            ' wizard.
            AddHandler BarSYSTEMVyvojarOknoVyvojara.ItemClick, AddressOf BarSYSTEMVyvojarOknoVyvojara_ItemClick
            AddHandler BarSYSTEMVyvojarGodMode.ItemClick, AddressOf BarSYSTEMVyvojarGodMode_ItemClick

            ' A XapiAlerter is created only for the Xapi and Yeastar exchange types. For any other
            ' type, oXapiAlerter is not assigned here.
            If AplikaciaDataEcoSun.Nastavenia.Global.TypUstredne = eTypUstredne.Xapi OrElse
              AplikaciaDataEcoSun.Nastavenia.Global.TypUstredne = eTypUstredne.Yeastar Then

                oXapiAlerter = New XapiAlerter(Me, AplikaciaDataEcoSun, Me.AplikaciaWin, AlertControl2)
            End If

            Dim nRok As Integer
            ' AktualnyRok comes from AppRok.Rok when that text parses as an integer. Otherwise it
            ' falls back to the year of RokuZaciatok; for example, a non-numeric Rok takes the
            ' year from RokuZaciatok.
            If Integer.TryParse(Me.AplikaciaData.ROT.AppRok.Rok, nRok) Then
                AplikaciaDataEcoSun.Nastavenia.AktualnyRok = Me.AplikaciaData.ROT.AppRok.Rok
            Else
                AplikaciaDataEcoSun.Nastavenia.AktualnyRok = Me.AplikaciaData.ROT.AppRok.RokuZaciatok.Year
            End If
            AplikaciaDataEcoSun.Nastavenia.AktualnyMesiac = Me.AplikaciaData.ROT.Obdobie

            ' Whether the period selector is shown is decided from the module of the loaded period
            ' (ROT.Aplikacia).
            PrepnirokyViditelnost(AplikaciaDataEcoSun.ROT.Aplikacia)

            If AplikaciaDataEcoSun.SpolocneAppData.Pelmevex Then
                BarStaticText1.Visibility = BarItemVisibility.Always
                BarStaticText2.Visibility = BarItemVisibility.Always
            End If
        End If
    End Sub

#Region "WebKontrolaKluca"

    Private Sub lWebKontrolaKluca_MamNovyKluc() Handles lWebKontrolaKluca.MamNovyKluc
        ' BeginInvoke queues MamNovyKluc on the form's thread. The event handler returns at once,
        ' and the key handling runs later on that thread.
        Me.BeginInvoke(New InvokeMamNovyKluc(AddressOf MamNovyKluc))
    End Sub

    ''' <summary>
    ''' The checker is disposed and cleared first, so one checker produces at most one handling.
    ''' With a new key, WinLicencie enters and verifies it and writes the day tick, and the request
    ''' ids are cleared if the request was handled. Then the shared online-check state is reset.
    ''' Without a key, a message is shown only if ZobrazitOznam is set: the text from the web, or a
    ''' default message when that text is empty. Both paths then store today's check date and
    ''' commit.
    ''' </summary>
    Private Sub MamNovyKluc()
        Dim dnesDatum As Date = Now
        ' Rebuilding the date from year, month and day drops the time, so a call in the afternoon
        ' stores midnight of the same day.
        Dim dnesDatumBezCasu As New Date(dnesDatum.Year, dnesDatum.Month, dnesDatum.Day)
        Dim Apl As AplikaciaDataEcosun = CType(Me.AplikaciaData, AplikaciaDataEcosun)

        lWebKontrolaKluca.Dispose()
        lWebKontrolaKluca = Nothing

        If Me.AplikaciaWinEcoSun.SpolocneAppWin.oOnlineKontrola.MamNovyKluc Then
            Dim lNemamKluc As Boolean = False
            Using lWinLicencie As WinLicencie = New WinLicencie(AplikaciaWinEcoSun, Apl.Licencie, Apl.Nastavenia.Global.VlastnaOrganizacia)
                lWinLicencie.ZadajKlucKontrola(lNemamKluc, Me.AplikaciaWinEcoSun.SpolocneAppWin.oOnlineKontrola.NovyKluc, True)
                lWinLicencie.OverSpravnostKluca(False)
                lWinLicencie.zapisTikDna(Apl.Licencie)
                If Me.AplikaciaWinEcoSun.SpolocneAppWin.oOnlineKontrola.jeVybavenaZiadost Then
                    Apl.Licencie.IdZiadosti = String.Empty
                    Apl.Licencie.OidZiadosti = Guid.Empty
                End If
            End Using

            ' These flags and the key text are reset after the licence work, so the next online
            ' check starts from a clean state.
            Me.AplikaciaWinEcoSun.SpolocneAppWin.oOnlineKontrola.jeVybavenaZiadost = False
            Me.AplikaciaWinEcoSun.SpolocneAppWin.oOnlineKontrola.MamNovyKluc = False
            Me.AplikaciaWinEcoSun.SpolocneAppWin.oOnlineKontrola.NovyKluc = String.Empty

            DemoInfo(NeChcemDemoInfo, False)

            If Me.AplikaciaWinEcoSun.SpolocneAppWin.oOnlineKontrola.ZobrazitOznam Then
                Info.Oznam(My.Resources.Aplikácii_bol_pridelený_nový_a)
            End If
        Else
            If Me.AplikaciaWinEcoSun.SpolocneAppWin.oOnlineKontrola.ZobrazitOznam Then
                If String.IsNullOrEmpty(Me.AplikaciaWinEcoSun.SpolocneAppWin.oOnlineKontrola.InfoZOnlineWebu) Then
                    Info.Oznam(My.Resources.Aktivačný_kľúč_nebol_pridelený, My.Resources.Skúste_poslať_novú_žiadosť_o_p)
                Else
                    Info.Oznam(Me.AplikaciaWinEcoSun.SpolocneAppWin.oOnlineKontrola.InfoZOnlineWebu)
                End If
            End If
        End If
        ' ZobrazitOznam is cleared on both paths, so each check shows its message at most once.
        Me.AplikaciaWinEcoSun.SpolocneAppWin.oOnlineKontrola.ZobrazitOznam = False

        Apl.Licencie.DatumWebKontroly = dnesDatumBezCasu
        ' The Licencie session must be a UnitOfWorkSun, or the cast throws. CommitChanges saves
        ' the check date and any cleared request ids.
        CType(Apl.Licencie.Session, UnitOfWorkSun).CommitChanges()
    End Sub

    ''' <summary>
    ''' Because the field is declared WithEvents, the Handles clause above binds to whatever object
    ''' it holds. Setting it to Nothing detaches the MamNovyKluc handler from the old instance.
    ''' </summary>
    Private WithEvents lWebKontrolaKluca As WebKontrolaKluca

#End Region


    ''' <summary>
    ''' The stored startup key is used only when it ends with ";" and the current module number; for
    ''' example, module 12 needs the suffix ";12". Otherwise, or when nothing is stored, a key is
    ''' built from today's year and month. If ROT has no entry for the key, nothing changes. If it
    ''' does, the stored key is cleared so it is used only once, the period is switched, and the
    ''' tooltip and the current year and month are updated.
    ''' </summary>
    Private Sub ZmenRokyPoStarte()
        Dim obdobie As String = Me.AplikaciaWin.SpolocneAppWin.AktRokPoStarte
        Me.NacitaneRoky = True
        If String.IsNullOrEmpty(obdobie) Then
            obdobie = DateTime.Now.Year.ToString + ";" + DateTime.Now.Month.ToString + ";" + CInt(AplikaciaDataEcoSun.SpolocneAppBase.Typ).ToString
        Else
            If Strings.Right(obdobie, 3) <> ";" + CInt(AplikaciaDataEcoSun.SpolocneAppBase.Typ).ToString Then
                obdobie = DateTime.Now.Year.ToString + ";" + DateTime.Now.Month.ToString + ";" + CInt(AplikaciaDataEcoSun.SpolocneAppBase.Typ).ToString
            End If
        End If

        If Not String.IsNullOrEmpty(obdobie) Then
            If Me.AplikaciaWin.ROTDict.ROT.ContainsKey(obdobie) Then
                Me.AplikaciaWin.SpolocneAppWin.AktRokPoStarte = String.Empty
                ZmenRoky(obdobie, True)
                SpolFun.NastavSuperToolTipROT(Me.AplikaciaWin.ROT, CType(AplikaciaWin.MainForm, frmMDIEcoSunMain).BarEditItemObdobie, True, False)
                CType(Me.AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = Me.AplikaciaWin.ROT.AppRok.RokuZaciatok.Year
                CType(Me.AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = Me.AplikaciaWin.ROT.Obdobie
            End If
        End If

    End Sub


    ''' <summary>
    ''' The key must split into exactly three parts on ";", or nothing happens. A key of "A;B;3"
    ''' gives year A, period B and module type 3. The third part goes through CInt, so a non-numeric
    ''' value throws. When ZPrepnutia is True, NacZapAktUzROT gets the key before the switch.
    ''' </summary>
    Public Sub ZmenRoky(Zapis As String, ZPrepnutia As Boolean)
        Dim mLen1 As String
        Dim mLen2 As String
        Dim mLen3 As eAplikaciaTyp
        Dim delim() As String = Split(Zapis, ";")
        If delim.Length = 3 Then
            mLen1 = delim(0)
            mLen2 = delim(1)
            mLen3 = CInt(delim(2))
            If ZPrepnutia Then NacZapAktUzROT(True, Zapis)
            ZmenRoky(mLen1, mLen2, mLen3)
        End If
    End Sub

    Private Sub ZmenRoky(AkyRok As String, akeObdobie As String, akaAplikaca As eAplikaciaTyp)
        ' This overload does nothing while NacitaneRoky is False.
        If Not Me.NacitaneRoky Then Exit Sub
        Dim lZapis As String = String.Format("{0};{1};{2}", AkyRok, akeObdobie, CInt(akaAplikaca))

        If Not String.IsNullOrEmpty(lZapis) Then
            ' For a key that ROT does not know, GenerujAppWin is tried first. If the key is still
            ' missing after that, the method ends without switching.
            If Not Me.AplikaciaWin.oAplikaciaMain.ROTDict.ROT.ContainsKey(lZapis) Then
                Me.AplikaciaWin.SpolocneAppWin.GenerujAppWin(lZapis, True)
            End If
            If Me.AplikaciaWin.oAplikaciaMain.ROTDict.ROT.ContainsKey(lZapis) Then
                Dim lAplWin As AplikaciaWin
                If Not Me.AplikaciaWin.oAplikaciaMain.ApWinDict.ContainsKey(lZapis) Then
                    ' A window that does not exist yet needs the user's consent before it is
                    ' generated when the period's data version is lower than PotrebnaVerziaDat or
                    ' its users have changed. A window that already exists in ApWinDict is reused
                    ' with no prompt.
                    If Me.AplikaciaWin.oAplikaciaMain.ROTDict.ROT(lZapis).AppRok.VerziaDatRoku < Me.AplikaciaData.SpolocneAppData.PotrebnaVerziaDat Or Me.AplikaciaWin.oAplikaciaMain.ROTDict.ROT(lZapis).AppRok.BolaZmenaUzivatelov Then
                        If Info.Yn(My.Resources.V_danom_roku_je_potrebné_spust, My.Resources.Pokračovať) Then
                            Me.AplikaciaWin.SpolocneAppWin.GenerujAppWin(lZapis, True)
                            lAplWin = Me.AplikaciaWin.oAplikaciaMain.ApWinDict.Item(lZapis)
                            Me.AplikaciaWin = lAplWin
                            Me.AplikaciaData = lAplWin.AplikaciaData
                        Else
                            ' If the user declines, the selector goes back to the current period.
                            ' NacitaneRoky stays False while EditValue is set, so any call back
                            ' into ZmenRoky during that assignment returns at once.
                            Me.NacitaneRoky = False
                            BarEditItemObdobie.EditValue = Me.AplikaciaWin.ROT.AppRok.ToString & " / " & Me.AplikaciaWin.ROT.Obdobie.ToString
                            Me.NacitaneRoky = True
                        End If
                    Else
                        Me.AplikaciaWin.SpolocneAppWin.GenerujAppWin(lZapis, True)
                        lAplWin = Me.AplikaciaWin.oAplikaciaMain.ApWinDict.Item(lZapis)
                        Me.AplikaciaWin = lAplWin
                        Me.AplikaciaData = lAplWin.AplikaciaData
                    End If
                Else
                    lAplWin = Me.AplikaciaWin.oAplikaciaMain.ApWinDict.Item(lZapis)
                    Me.AplikaciaWin = lAplWin
                    Me.AplikaciaData = lAplWin.AplikaciaData
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' One handler serves every module button, and PrepniAplikaciu tells them apart by the caption
    ''' of the clicked item.
    ''' </summary>
    Private Sub BarHLAVNE_APLIKACIE_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarHLAVNE_OASIS.ItemClick, BarHLAVNE_Pu.ItemClick, BarHLAVNE_Pam.ItemClick, BarHLAVNE_Esc.ItemClick, BarHLAVNE_Ju.ItemClick, BarHLAVNE_CRM.ItemClick, BarHLAVNE_Vtz.ItemClick, BarHLAVNE_ESW.ItemClick, BarHLAVNE_Shop.ItemClick, BarHLAVNE_MELVAVEL.ItemClick, BarHLAVNE_PRO.ItemClick, BarHLAVNE_CMMS.ItemClick, BarHLAVNE_Utz.ItemClick, BarHLAVNE_BI.ItemClick

        PrepniAplikaciu(e)

    End Sub

    ''' <summary>
    ''' Prepne aplikaciu ak treba.
    ''' </summary>
    Protected Overrides Sub PrepniAplikaciuAkTreba()
        ' The base logic runs first. Then, if the current module has no licence, this method
        ' clicks the button of the first licensed module. The check order is PU, JU, FENREVEL (the
        ' OASIS button), SHOP, PAM, CRM, VTZ, ESC, PRO, CMMS, BI. PerformClick raises ItemClick,
        ' which leads to PrepniAplikaciu. If no module is licensed, nothing is clicked.
        MyBase.PrepniAplikaciuAkTreba()
        Dim licencie As tLicencie = AplikaciaDataEcoSun.Licencie
        Dim OdkazTar As eAplikaciaTyp = AplikaciaDataEcoSun.SpolocneAppBase.Typ
        Dim lStatusBarButtonItem As Boolean = False
        Dim lOverenieButtonItem As BarCheckItem = Nothing

        ' This is True when the current module has no licence. UTZ, ESW and MELVAVEL are not in this
        ' chain, so they never trigger a switch.
        If OdkazTar = eAplikaciaTyp.PU And Not licencie.AppPU Then
            lStatusBarButtonItem = True
        ElseIf OdkazTar = eAplikaciaTyp.JU And Not licencie.AppJU Then
            lStatusBarButtonItem = True
        ElseIf OdkazTar = eAplikaciaTyp.FENREVEL And Not licencie.AppFENREVEL Then
            lStatusBarButtonItem = True
        ElseIf OdkazTar = eAplikaciaTyp.SHOP And Not licencie.AppSHOP Then
            lStatusBarButtonItem = True
        ElseIf OdkazTar = eAplikaciaTyp.PAM And Not licencie.AppPam Then
            lStatusBarButtonItem = True
        ElseIf OdkazTar = eAplikaciaTyp.CRM And Not licencie.AppCrm Then
            lStatusBarButtonItem = True
        ElseIf OdkazTar = eAplikaciaTyp.VTZ And Not licencie.AppVtz Then
            lStatusBarButtonItem = True
        ElseIf OdkazTar = eAplikaciaTyp.ESC And Not licencie.AppEsc Then
            lStatusBarButtonItem = True
        ElseIf OdkazTar = eAplikaciaTyp.PRO And Not licencie.AppPro Then
            lStatusBarButtonItem = True
        ElseIf OdkazTar = eAplikaciaTyp.CMMS And Not licencie.AppCmms Then
            lStatusBarButtonItem = True
        ElseIf OdkazTar = eAplikaciaTyp.BI And Not licencie.AppBI Then
            lStatusBarButtonItem = True
        End If

        If licencie.AppPU Then
            lOverenieButtonItem = BarHLAVNE_Pu
        ElseIf licencie.AppJU Then
            lOverenieButtonItem = BarHLAVNE_Ju
        ElseIf licencie.AppFENREVEL Then
            lOverenieButtonItem = BarHLAVNE_OASIS
        ElseIf licencie.AppSHOP Then
            lOverenieButtonItem = BarHLAVNE_Shop
        ElseIf licencie.AppPam Then
            lOverenieButtonItem = BarHLAVNE_Pam
        ElseIf licencie.AppCrm Then
            lOverenieButtonItem = BarHLAVNE_CRM
        ElseIf licencie.AppVtz Then
            lOverenieButtonItem = BarHLAVNE_Vtz
        ElseIf licencie.AppEsc Then
            lOverenieButtonItem = BarHLAVNE_Esc
        ElseIf licencie.AppPro Then
            lOverenieButtonItem = BarHLAVNE_PRO
        ElseIf licencie.AppCmms Then
            lOverenieButtonItem = BarHLAVNE_CMMS
        ElseIf licencie.AppBI Then
            lOverenieButtonItem = BarHLAVNE_BI
        End If

        If lStatusBarButtonItem And lOverenieButtonItem IsNot Nothing Then
            lOverenieButtonItem.PerformClick()
        End If

    End Sub

    Private Sub PrepniAplikaciu(e As ItemClickEventArgs)
        Try
            ' A wait form shows the caption of the module being switched to. The Finally block
            ' hides it on every path.
            SpolFun.WaitForStartApp(True, String.Format(My.Resources.Prepínam_modul_0, e.Item.Caption), "ČP", Nothing, Nothing, False)
            Dim lItem = e.Item

            zmenNadpisModulSubmenu(lItem)

            ' The text before the first "-", trimmed and lower-cased, picks the module. A caption
            ' of "PU - text" gives "pu", which maps to PU. Text that matches no case leaves Typ as
            ' it was, but the rest of the switch still runs with that text.
            Dim lMenuText = lItem.Caption.Split("-")(0).Trim.ToLower

            Select Case lMenuText
                Case "fenrevel"
                    AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.FENREVEL
                Case "pu"
                    AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.PU
                Case "crm"
                    AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.CRM
                Case "pro"
                    AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.PRO
                Case "cmms"
                    AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.CMMS
                Case "pam"
                    AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.PAM
                Case "esc"
                    AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.ESC
                Case "ju"
                    AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.JU
                Case "vtz"
                    AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.VTZ
                Case "utz"
                    AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.UTZ
                Case "esw"
                    AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.ESW
                Case "shop"
                    AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.SHOP
                Case "melvavel"
                    AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.MELVAVEL
                Case "bi"
                    AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.BI
            End Select

            Dim lTyp As eAplikaciaTyp = AplikaciaDataEcoSun.SpolocneAppBase.Typ
            ' The chosen type is written to Me.AplikaciaData as well, before the windows, the menu
            ' and the navigation are rebuilt for it.
            Me.AplikaciaData.SpolocneAppBase.Typ = lTyp
            zmenAppWin(lTyp)

            HlavneMenuReset()

            Navigacia(lMenuText)

            PrepnirokyViditelnost(lTyp)

        Catch ex As Exception
        Finally
            SpolFun.WaitForStartApp(False, String.Format(My.Resources.Prepínam_modul_0, e.Item.Caption), "ČP", Nothing, Nothing, False)
        End Try

        ' Any exception in the switch is caught and ignored. These two calls come after the Try
        ' block, so they run even when the switch failed.
        VyvolajRocnu(eRocnaSposob.pRocna)
        SkontrolujPuJUvNovomRoku()
    End Sub

    Private Sub PrepnirokyViditelnost(lAplikaciaDataEcoSunTyp As Fw.Base.eAplikaciaTyp)
        ' The period selector is hidden for every type that DajNemeniaceTypyAplikacii returns True
        ' for, and shown for all other types.
        If AplikaciaData.SpolocneAppData.DajNemeniaceTypyAplikacii(lAplikaciaDataEcoSunTyp) Then
            BarEditItemObdobie.Visibility = BarItemVisibility.Never
        Else
            BarEditItemObdobie.Visibility = BarItemVisibility.Always
        End If

    End Sub

End Class
