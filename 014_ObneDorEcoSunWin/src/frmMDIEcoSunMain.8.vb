' Handles the main MDI window's work around changing the working year and period, starting BI
' reports from menu records, first-run setup, building the window list and opening the manual.
' With Option Compare Text, string comparisons and InStr here ignore case. A period change flows
' from SpustiReverznuRocnu into SpracujZmenuObdobia. That method snapshots the old ROT and the
' vyvolavacrocne flag, lets ZmenaObdobia load the new year and period, and then compares old and
' new to choose a VyvolajRocnu mode and to refresh navigation. VytvorZoznamOkien rebuilds the
' shared Okna collection from the enabled modules, and VsetkyMenu hides and restores the menus
' around the setup dialogs.
Option Compare Text

Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Views
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.ImportVfp
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Hlavne MDI okno Centra Projektov
''' </summary>
''' <remarks></remarks>
Partial Public Class frmMDIEcoSunMain
    Inherits bMDIMain

#Region "MDIMain okno po spusteni"

#End Region

#Region "Interne funkcie"

    ''' <summary>
    ''' Does nothing for an empty argument. Otherwise it switches the period and then decides, from
    ''' the old and new ROT, whether to reset the main menu and which year-end mode VyvolajRocnu
    ''' gets. It ends by notifying MenuMain and running SkontrolujPuJUvNovomRoku.
    ''' </summary>
    Private Sub SpracujZmenuObdobia(pVybranyRokObdobieAppTyp As String, jeReverznaRocna As Boolean)
        ' Captured before ZmenaObdobia replaces the ROT. When no ROT existed yet, the year-end
        ' decisions below are skipped.
        Dim StaroROT As AppRokObdobieTyp = CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT
        ' Snapshot of the flag, so a change made during the year-end steps below can be detected
        ' and followed by a fresh navigation.
        Dim vyvolavacrocneBolo As Boolean = vyvolavacrocne

        If pVybranyRokObdobieAppTyp.IsNotEmpty Then
            ZmenaObdobia(pVybranyRokObdobieAppTyp)
            If Not StaroROT Is Nothing Then
                ' True only when the new year starts exactly one calendar year after the old one.
                ' For example, old start year N and new start year N+1 give N+1-1 = N, so True.
                ' Moving backward or skipping a year gives False.
                Dim NovyRok = If(CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.AppRok.RokuZaciatok.AddYears(-1).Year = StaroROT.AppRok.RokuZaciatok.Year, True, False)
                ' For non-calendar years the start-year test is replaced by asking ROTDict for the
                ' predecessor of the new year. It is True only if that is the very same object as
                ' the old year (reference comparison with Is).
                If Not CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.AppRok.JeKalendarny Then NovyRok = CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROTDict.PredoslyRok(CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.AppRok) Is StaroROT.AppRok
                ' A reverse year-end always resets the menu and runs the year-end as Naozaj,
                ' whatever direction the year moved.
                If jeReverznaRocna Then
                    HlavneMenuReset()
                    VyvolajRocnu(eRocnaSposob.Naozaj)
                ElseIf CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok <> StaroROT.AppRok.Rok And CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.Aplikacia = StaroROT.Aplikacia Then
                    If CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.Aplikacia = eAplikaciaTyp.FENREVEL Then
                        ' Moving one year forward into a year not yet initialized for FENREVEL starts
                        ' the year-end in FENREVEL mode. Otherwise, if the target year is initialized,
                        ' or the old one was and the new one is not, the menu is reset without
                        ' running the year-end.
                        If NovyRok And Not CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.AppRok.InicializaciaFENREVEL = eInicializaciaRoka.Naozaj Then
                            VyvolajRocnu(eRocnaSposob.AkoFENREVEL)
                        ElseIf (StaroROT.AppRok.InicializaciaFENREVEL = eInicializaciaRoka.Naozaj And Not CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.AppRok.InicializaciaFENREVEL = eInicializaciaRoka.Naozaj) Or CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.AppRok.InicializaciaFENREVEL = eInicializaciaRoka.Naozaj Then
                            HlavneMenuReset()
                            VyvolajRocnu(eRocnaSposob.Nie)
                        End If
                        Navigacia(AplikaciaWin.MainForm.MenuText)
                    ElseIf CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.Aplikacia = eAplikaciaTyp.PU Then
                        ' Same pattern as FENREVEL, using the PU initialization state and the
                        ' AkoPU mode.
                        If NovyRok And Not CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.AppRok.InicializaciaPU = eInicializaciaRoka.Naozaj Then
                            VyvolajRocnu(eRocnaSposob.AkoPU)
                        ElseIf (StaroROT.AppRok.InicializaciaPU = eInicializaciaRoka.Naozaj And Not CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.AppRok.InicializaciaPU = eInicializaciaRoka.Naozaj) Or CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.AppRok.InicializaciaPU = eInicializaciaRoka.Naozaj Then
                            HlavneMenuReset()
                            VyvolajRocnu(eRocnaSposob.Nie)
                        End If
                        Navigacia(AplikaciaWin.MainForm.MenuText)
                    ElseIf CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.Aplikacia = eAplikaciaTyp.JU Then
                        ' For JU the year-end runs when moving one year forward into a year whose
                        ' JU initialization is Naozaj. Unlike FENREVEL and PU, no Navigacia
                        ' follows directly.
                        If NovyRok And CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.AppRok.InicializaciaJU = eInicializaciaRoka.Naozaj Then
                            VyvolajRocnu(eRocnaSposob.AkoJU)
                        ElseIf (StaroROT.AppRok.InicializaciaJU = eInicializaciaRoka.Naozaj And Not CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.AppRok.InicializaciaJU = eInicializaciaRoka.Naozaj) Or CType(AplikaciaWin.AplikaciaData, AplikaciaBase).ROT.AppRok.InicializaciaJU = eInicializaciaRoka.Naozaj Then
                            HlavneMenuReset()
                            VyvolajRocnu(eRocnaSposob.Nie)
                        End If
                    End If
                End If
                ' FENREVEL and PU have already navigated above. This call covers the cases where the
                ' year-end state changed without that.
                If Not vyvolavacrocneBolo = vyvolavacrocne Then
                    Navigacia(AplikaciaWin.MainForm.MenuText)
                End If
            End If
            ' MenuMain is told about the new period even when there was no previous ROT to
            ' compare.
            If Not MenuMain Is Nothing Then
                MenuMain.ZmenaObdobia()
            End If
            SkontrolujPuJUvNovomRoku()
        End If
    End Sub

    ''' <summary>
    ''' RokObdobie must hold at least two parts separated by ";", and the second part must be an
    ''' integer. That part becomes ROT.Obdobie. Without it, Split(...)(1) or CInt raises an
    ''' exception.
    ''' </summary>
    Public Overloads Sub ZmenaObdobia(RokObdobie As String)
        Me.Cursor = Cursors.WaitCursor
        ' Any open splash form is closed before the wait form appears, and again after it is
        ' closed at the end.
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        WaitForStartApp(True, My.Resources.Prebieha_zmena_obdobia, "ČP", Me, Nothing, False)
        ' Loads the chosen year and period before the ROT fields below are updated from the same
        ' string.
        NacZapAktUzROT(True, RokObdobie)
        ZmenRoky(RokObdobie, False)
        ' Stores the chosen year and period per application type, but only for types that already
        ' have an entry. No new key is added here.
        If aRokOobTyp.ContainsKey(AplikaciaWin.ROT.Aplikacia) Then
            aRokOobTyp(AplikaciaWin.ROT.Aplikacia) = RokObdobie
        End If
        Me.AplikaciaWin.ROT.Obdobie = CInt(Split(RokObdobie, ";")(1))
        ' DirectCast requires the main form to be this class. Any other type raises an exception.
        NastavSuperToolTipROT(Me.AplikaciaWin.ROT, DirectCast(AplikaciaWin.MainForm, frmMDIEcoSunMain).BarEditItemObdobie, True, False)
        AplikaciaWin.MainForm.NastavMdiOknaPoZmeneObdobia()

        ' For PAM the parameter check is run through the PAM bridge while a wait message is shown,
        ' and the wait message is then switched off.
        If AplikaciaWin.ROT.Aplikacia = eAplikaciaTyp.PAM Then
            Info.Cakaj(True, "Zmena obdobia - kontrolujem parametre")
            MostikyDataEcoSun.Instance.MostikPam.VolajVolbu(AplikaciaDataEcoSun, 10, Nothing)
            Dim danovyBonus As Decimal = AplikaciaDataEcoSun.NastaveniaPam.GlobalPam.DanovyBonus
            danovyBonus = 0
            Info.Cakaj(False, "Pracujem")
        End If

        WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs the base reverse year-end first, then the period switch with jeReverznaRocna set, so
    ''' the Naozaj year-end branch is taken.
    ''' </summary>
    Protected Overrides Sub SpustiReverznuRocnu(pVybranyRokObdobieAppTyp As String)
        MyBase.SpustiReverznuRocnu(pVybranyRokObdobieAppTyp)
        SpracujZmenuObdobia(pVybranyRokObdobieAppTyp, True)
    End Sub

    ''' <summary>
    ''' Shows a dialog preloaded with the number so it can be changed. An empty result ends without
    ''' dialing. If the user setting for the popup window is off, a warning is shown instead of
    ''' dialing through oXapiAlerter.
    ''' </summary>
    Public Overrides Sub XapiVytocCislo(Cislo As String)
        Dim NahradneCislo As New XapiVytocCislo(Cislo, False)
        NahradneCislo.ShowDialog()
        If String.IsNullOrEmpty(NahradneCislo.Cislo) Then Exit Sub
        If Not AplikaciaDataEcoSun.Nastavenia.Uzivatel.CrmXapiPopupOkno Then
            Info.Vystraha(My.Resources.MdiUstrednaPovolitPopup)
        Else
            oXapiAlerter.TeleSpy.Dial(NahradneCislo.Cislo)
        End If
    End Sub

    ''' <summary>
    ''' Pouziva sa na okna v module Schvalovanie (gridFormFix)
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub DocumentActivated(e As DocumentEventArgs)
        MyBase.DocumentActivated(e)
    End Sub
#End Region

#Region "Import a Export nastaveni"
    ''' <summary>
    ''' Global import and export pass only the application. The per-user handlers below also pass
    ''' the current user as the target or source.
    ''' </summary>
    Private Sub BarButtonItemImportGlobal_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportGlobal.ItemClick
        NastaveniaExportImportWin.ImportNastaveniGlobalZoSuboru(AplikaciaWinEcoSun)
    End Sub

    Private Sub BarButtonItemImportUzivatel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportUzivatel.ItemClick
        NastaveniaExportImportWin.ImportNastaveniZoSuboru(AplikaciaData.AktualnyUzivatel, AplikaciaWinEcoSun)
    End Sub

    Private Sub BarButtonItemImportInyUser_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportInyUser.ItemClick
        ' Imports the settings of another user into the current user.
        NastaveniaExportImportWin.ImportNastaveniOdUzivatela(AplikaciaData.AktualnyUzivatel, AplikaciaWinEcoSun)
    End Sub

    Private Sub BarButtonItemExportGlobal_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExportGlobal.ItemClick
        NastaveniaExportImportWin.ExportNastaveniGlobalDoSuboru(AplikaciaWinEcoSun)
    End Sub

    Private Sub BarButtonItemExportUzivatel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExportUzivatel.ItemClick
        NastaveniaExportImportWin.ExportNastaveniDoSuboru(AplikaciaData.AktualnyUzivatel, AplikaciaWinEcoSun)
    End Sub
#End Region

    ''' <summary>
    ''' Returns the form opened for the menu record, or Nothing. Only records whose Tabulka contains
    ''' the tBiPrehlad name are handled. A missing record, a missing BI overview or a user who may
    ''' not run it all give Nothing.
    ''' </summary>
    Public Overrides Function SpustiVolbuMenuZaznam(ltMenuZaznam As tMenuZaznam, lAplikaciaWin As AplikaciaWin) As bXtraForm
        If ltMenuZaznam Is Nothing Then Return Nothing
        Dim f As bXtraForm = Nothing
        If ltMenuZaznam.Tabulka.Contains(NameOf(tBiPrehlad)) Then
            Dim unitOfWork As New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
            ' Looks up the BI overview by Oid equal to the record's OidZdroj, in a new unit of
            ' work.
            Dim biPrehlad As tBiPrehlad = unitOfWork.FindObject(Of tBiPrehlad)(CriteriaOperator.Parse($"{NameOf(tBiPrehlad.Oid)}=? ", ltMenuZaznam.OidZdroj))
            If biPrehlad IsNot Nothing AndAlso Not biPrehlad.MamOpravnenieSpustat Then Return Nothing
            If Not biPrehlad Is Nothing Then
                Dim BiHelper As New BiHelperWin(biPrehlad, lAplikaciaWin, True)
                BiHelper.NoShowForm = True
                ' The ExcelPivot case assigns no form, so it returns Nothing even after Excel is
                ' started. Types not listed also return Nothing.
                Select Case ltMenuZaznam.Typ
                    Case enumTypMenuZaznam.ExcelPivot
                        BiHelper.SpustiExcelPivot(eBiExcelFunkcia.UpdateAndShow)
                    Case enumTypMenuZaznam.NativePivot
                        f = BiHelper.ZobrazDashboard()
                    Case enumTypMenuZaznam.Pivot
                        f = BiHelper.ZobrazPivot()
                    Case enumTypMenuZaznam.Report
                        f = BiHelper.VytlacRptPdf()
                    Case enumTypMenuZaznam.SimpleReport
                        f = BiHelper.VyrobSimpleXls()
                End Select
            End If
        End If
        Return f
    End Function

    ''' <summary>
    ''' Ak je EcoSun v prevadzke skontroluje jeho stav a prip. navrhne nastavenie moznosti ktore by mali byt destruktivne zle nastavene
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ZaciatokEcoSunSuCisteData(pAppData As AplikaciaDataEcosun)
        Const ToHlasitProblem As Boolean = False
        Dim UOW As New UnitOfWorkEcoSun(pAppData)
        ' Uses only the first licence record. With no licence the check ends at once.
        Dim licencia = (From lic In New XPQuery(Of tLicencie)(UOW) Select lic).FirstOrDefault
        If licencia Is Nothing Then Exit Sub
        If ToHlasitProblem And pAppData.Nastavenia.Global.VfpEcoSunAdresar.IsNotEmpty And (licencia.AppJU Or licencia.AppFENREVEL Or licencia.AppPU) And Not ImportVfp.DokoncenyImport(pAppData) Then
            Dim kontrolaImportu As New SprievodcaImportVFP(AplikaciaWinEcoSun)
            kontrolaImportu.ShowDialogSun(Me)
        End If
        ' Any licensed module ends the check. The rest runs only for a licence with none of these
        ' flags.
        If licencia.AppBI Or licencia.AppCmms Or licencia.AppCrm Or licencia.AppMELVAVEL Or licencia.AppEsc Or licencia.AppEsw Or licencia.AppJU Or licencia.AppFENREVEL Or licencia.AppPam Or licencia.AppPro Or licencia.AppPU Or licencia.AppSHOP Or licencia.AppUtz Or licencia.AppVtz Then Exit Sub
        ' If an own organization is set, it continues only with a remote data environment, and
        ' then goes straight to the company settings page. If none is set, it goes on to the VFP
        ' or wizard path.
        Dim main As Boolean = False
        If pAppData.Nastavenia.Global.VlastnaOrganizacia IsNot Nothing Then
            If pAppData.AktualneDatoveProstredie.RemoteProstredie IsNot Nothing Then
                main = True
            Else
                Exit Sub
            End If
        End If
        ' Menus stay hidden while the setup dialogs run and are shown again at the end.
        VsetkyMenu(False)
        If main Then
            AplikaciaWinEcoSun.OtvorNastavenia(eStranaNastaveni.Firma, Nothing)
        ElseIf pAppData.AktualneDatoveProstredie.VFPPath.IsNotEmpty Then
            ImportujVlastnuOrganizaciu()
            AplikaciaDataEcoSun.Licencie.ZmenaLicencie = True
            AplikaciaWinEcoSun.OtvorNastavenia(eStranaNastaveni.Firma, Nothing)
        Else
            Dim Zaciatok As New ZaciatokEcoSun(Me)
            ' Yes opens the company settings. OK also marks the licence as changed first. Any
            ' other result opens nothing.
            Select Case Zaciatok.ShowDialog
                Case Windows.Forms.DialogResult.Yes
                    AplikaciaWinEcoSun.OtvorNastavenia(eStranaNastaveni.Firma, Nothing)
                Case Windows.Forms.DialogResult.OK
                    AplikaciaDataEcoSun.Licencie.ZmenaLicencie = True
                    AplikaciaWinEcoSun.OtvorNastavenia(eStranaNastaveni.Firma, Nothing)
            End Select
        End If
        VsetkyMenu(True)
    End Sub

    ''' <summary>
    ''' Imports installation data and licences from the VFP folder of the current data environment,
    ''' and skips when that path is empty. The VFP folder is saved and committed to global settings
    ''' between the installation import and the licence import. KoniecImportu and Dispose come last.
    ''' </summary>
    Private Sub ImportujVlastnuOrganizaciu()
        Dim FoxAdresar As String = AplikaciaDataEcoSun.AktualneDatoveProstredie.VFPPath
        If FoxAdresar.IsEmpty Then Exit Sub
        Dim staryImport As New ImportVfpEcosunParametre() With {.Cesta = FoxAdresar}
        ' A new Guid is given as NavratOid for this import run.
        Dim NetRozne As New ImpNetRozne() With {.NavratOid = Guid.NewGuid}
        Dim instal As New ImportVfpEcosun(AplikaciaDataEcoSun, staryImport)
        instal.Inicializuj()
        instal.ImportInstal(NetRozne)
        AplikaciaDataEcoSun.Nastavenia.Global.VfpEcoSunAdresar = FoxAdresar
        AplikaciaDataEcoSun.Nastavenia.Global.SaveAndCommit()
        instal.ImportLicencii()
        instal.KoniecImportu()
        instal.Dispose()
    End Sub

    ''' <summary>
    ''' Extends the base behaviour so the main menu bar also follows pVisible.
    ''' </summary>
    Public Overrides Sub VsetkyMenu(pVisible As Boolean)
        MyBase.VsetkyMenu(pVisible)
        BarMenuHLAVNE.Visible = pVisible
    End Sub


    ''' <summary>
    ''' Archivacia auditlogu (spusta sa na pozadi)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Pouziva GlobalastavenieStatic v tomto projekte a preto toto nemoze byt v Fw v baseApl</remarks>
    Private Sub BackgroundWorkerArchivaciaAuditlog_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerArchivaciaAuditlog.DoWork
        ' Runs on the background worker's thread. The cutoff is now minus the configured number of
        ' days, so a setting of 90 archives entries older than 90 days before the current moment.
        ' The worker itself is passed to Archivuj.
        Dim Datum As DateTime = DateTime.Now.AddDays(-AplikaciaDataEcoSun.Nastavenia.Global.ArchivovatAuditLogDni)
        Dim Ar As New ArchivaciaAuditLog(AplikaciaData, Datum)
        Ar.Archivuj(BackgroundWorkerArchivaciaAuditlog)
    End Sub

    Private ReadOnly Property AplikSkratka As String
        Get
            ' Returns the text after the first "-" in MenuText, trimmed and lowercased. For
            ' "EcoSun - CRM", InStr gives 8 (1-based), and Substring(8) starts right after the
            ' dash, giving "crm". Without a dash InStr gives 0, and the whole text is returned.
            Return Trim(MenuText.ToLower.Substring(InStr(MenuText.ToLower, "-"))).ToLower
        End Get
    End Property

    ''' <summary>
    ''' Clears Okna and registers windows again. Module windows are added through the bridges only
    ''' when their modules are enabled, and some windows also depend on user access. The grid form
    ''' types are chosen by the global settings before the CRM, PRO, CMMS and BI initialisers run.
    ''' </summary>
    Public Overrides Sub VytvorZoznamOkien()
        Dim [Global] As tNastaveniaEcoSunGlobal = AplikaciaDataEcoSun.Nastavenia.Global
        Okna.Clear()
        ' ESW windows need both the ESW flag and the ESW module.
        If AplikaciaDataEcoSun.SpolocneAppData.ESW And AplikaciaDataEcoSun.SpolocneAppData.Moduly.Esw Then MostikyWinEcosun.Instance.MostikEsw.InitMdiOkna(AplikaciaWinEcoSun)
        If AplikaciaDataEcoSun.SpolocneAppData.Moduly.Fenrevel Or AplikaciaDataEcoSun.SpolocneAppData.Moduly.Shop Then MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(AplikaciaWinEcoSun)
        If AplikaciaDataEcoSun.SpolocneAppData.Moduly.Esc Then MostikyWinEcosun.Instance.MostikEsc.InitMdiOkna(AplikaciaWinEcoSun)
        ' Without access the table-management button is set to Never, and nothing in this method
        ' shows it again.
        If AplikaciaData.AktualnyUzivatel.Pristup("SpravaTabuliek") = ePristup.Povolene Then
            Okna.Add("BarButtonItemSpravaTabuliek", New Okno(GetType(GridListOfTablesN), MLString.ml_string(2351, "Zoznam tabuliek"), Nothing, "-", Nothing, Nothing, Nothing))
        Else
            BarButtonItemSpravaTabuliek.Visibility = BarItemVisibility.Never
        End If

        ' Web identification is registered only for ESW installations that are not ObrarelCentrala.
        If AplikaciaData.SpolocneAppData.ESW And Not AplikaciaData.SpolocneAppData.ObrarelCentrala Then
            If AplikaciaData.AktualnyUzivatel.Pristup("WebIdentifikacia") = ePristup.Povolene Then
                Okna.Add("BarButtonItemWebIDX", New Okno(GetType(GridExternyPristup), My.Resources.MdiNavExternePristupy, My.Resources.user_symbol_green_internet, "ESW", Nothing, Nothing, Nothing))
            End If
        End If

        If AplikaciaDataEcoSun.SpolocneAppData.Moduly.Pam Then MostikyWinEcosun.Instance.MostikPam.InitMdiOkna(AplikaciaWinEcoSun)
        If AplikaciaDataEcoSun.SpolocneAppData.Moduly.Pu Then MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(AplikaciaWinEcoSun)
        If AplikaciaDataEcoSun.SpolocneAppData.Moduly.Ju Then MostikyWinEcosun.Instance.MostikJu.InitMdiOkna(AplikaciaWinEcoSun)
        ' The VTZ bridge serves both the VTZ and UTZ modules.
        If AplikaciaDataEcoSun.SpolocneAppData.Moduly.Vtz Or AplikaciaDataEcoSun.SpolocneAppData.Moduly.Utz Then MostikyWinEcosun.Instance.MostikVtz.InitMdiOkna(AplikaciaWinEcoSun)
        If AplikaciaDataEcoSun.SpolocneAppData.Moduly.MELVAVEL Then MostikyWinEcosun.Instance.MostikMelvavel.InitMdiOkna(AplikaciaWinEcoSun)

        ' User and group windows are registered whatever modules are enabled.
        Okna.Add("BarSYSTEMSystemUzivatelia", New Okno(GetType(GridUzivatel), MLString.ml_string(2355, "Používatelia"), My.Resources.BO_User, "-", Nothing, Nothing, Nothing))
        Okna.Add("BarSYSTEMSystemSkupiny", New Okno(GetType(GridUzivatelSkupina), MLString.ml_string(2356, "Skupiny používateľov"), My.Resources.Members, "-", Nothing, Nothing, Nothing))

        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(GridVseobecneNotifikacie))
        ' The form's own icon is borrowed from its resources. ToBitmap makes a separate bitmap, so
        ' the icon can be disposed by Using.
        Using ic As Icon = CType(resources.GetObject("$this.Icon"), Icon)
            Okna.Add("BarButtonItemHistoriaVseobecnychNotifikacii", New Okno(GetType(GridVseobecneNotifikacie), "História všeobecných notifikácií", ic.ToBitmap, "-", Nothing, Nothing, Nothing))
        End Using

        ' NovyVzhladPripadyZoznam switches all six case-list forms together. Organizations follow
        ' their own setting, and ratings always use GridHodnotenie.
        GridProjektyForm = If([Global].NovyVzhladPripadyZoznam, GetType(GridPripadProjekt), GetType(GridProjekt))
        GridObchodneForm = If([Global].NovyVzhladPripadyZoznam, GetType(GridPripadObchod), GetType(GridObchodnyPripad))
        GridServisneForm = If([Global].NovyVzhladPripadyZoznam, GetType(GridPripadServis), GetType(GridServisnyPripad))
        GridSchvalovanieForm = If([Global].NovyVzhladPripadyZoznam, GetType(GridPripadSchvalovanie), GetType(GridSchvalovanie))
        GridReklamacieForm = If([Global].NovyVzhladPripadyZoznam, GetType(GridPripadReklamacie), GetType(GridReklamacia))
        GridZakazkyForm = If([Global].NovyVzhladPripadyZoznam, GetType(GridPripadZakazka), GetType(GridZakazka))
        GridOrganizaciaForm = If([Global].NovyVzhladOrganizacieZoznam, GetType(GridOrganizaciaN), GetType(GridOrganizacia))
        GridHodnoteniaForm = GetType(GridHodnotenie)

        ' The CRM menu variant is chosen per user. One of the two initialisers always runs, while
        ' PRO and CMMS need their modules and BI runs unconditionally.
        If AplikaciaDataEcoSun.Nastavenia.Uzivatel.CrmNovyVzhladMenu Then
            InitMdiOknaNCRM([Global])
        Else
            InitMdiOknaCRM([Global])
        End If

        If AplikaciaDataEcoSun.SpolocneAppData.Moduly.Pro Then
            If AplikaciaDataEcoSun.Nastavenia.Uzivatel.ProNovyVzhladMenu Then
                InitMdiOknaNPRO([Global])
            Else
                InitMdiOknaPRO([Global])
            End If
        End If

        If AplikaciaDataEcoSun.SpolocneAppData.Moduly.Cmms Then
            InitMdiOknaCMMS([Global])
        End If

        InitMdiOknaBI([Global])

    End Sub

    Public Overrides Sub Prirucka()
        Dim prirucka As FileInfo = Nothing
        ' CRM, VTZ and PAM open a local manual next to the executable, but only if the file
        ' exists. FENREVEL and PU open a web page. Other types do nothing.
        Select Case AplikaciaData.SpolocneAppBase.Typ
            Case eAplikaciaTyp.CRM
                prirucka = New FileInfo(Path.Combine(My.Application.Info.DirectoryPath, "Príručka CRM.docx"))
            Case eAplikaciaTyp.VTZ
                prirucka = New FileInfo(Path.Combine(My.Application.Info.DirectoryPath, "Príručka VTZ.docx"))
            Case eAplikaciaTyp.PAM
                prirucka = New FileInfo(Path.Combine(My.Application.Info.DirectoryPath, "Príručka PAM.pdf"))
            Case eAplikaciaTyp.FENREVEL
                Systemove.OtvorLink("https://podpora.example/hc/sk/categories/360001486454-OASIS")
            Case eAplikaciaTyp.PU
                Systemove.OtvorLink("https://podpora.example/hc/sk/categories/360001486474-PU")
        End Select
        If prirucka IsNot Nothing AndAlso prirucka.Exists Then Systemove.Spust(prirucka.FullName, ProcessWindowStyle.Normal, False, False)
    End Sub

    ''' <summary>
    ''' Shadows hides the base member, so calls made through a base-class reference still reach the
    ''' base version. Access counts as granted for any view permission level other than Ziadne.
    ''' </summary>
    Public Shadows Function UzivatelPristup(Agenda As String, Optional nebratDoUvahyIgnorovanieOpravneni As Boolean = False) As Boolean
        Return AplikaciaData.AktualnyUzivatel.PristupAgendyCZV(Agenda, eOpravnenieAgendaCo.Zobrazit, nebratDoUvahyIgnorovanieOpravneni) <> eOpravnenieAgendaUzivatel.Ziadne
    End Function

    ''' <summary>
    ''' Shared form of the same check, taking the application data explicitly so it works without a
    ''' window instance.
    ''' </summary>
    Public Shared Function UzivatelPristupS(Agenda As String, lAplikaciaData As AplikaciaData, Optional nebratDoUvahyIgnorovanieOpravneni As Boolean = False) As Boolean
        Return lAplikaciaData.AktualnyUzivatel.PristupAgendyCZV(Agenda, eOpravnenieAgendaCo.Zobrazit, nebratDoUvahyIgnorovanieOpravneni) <> eOpravnenieAgendaUzivatel.Ziadne
    End Function

End Class
