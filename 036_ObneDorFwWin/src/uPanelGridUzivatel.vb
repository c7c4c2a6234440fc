' Shows users, or their groups when ZobrazujemSkupinu is set, in a grid panel, and adds toolbar
' and keyboard actions for the focused row: password change, per-user settings, settings import
' and export, web access, print signature, locks, substitutes, permission reload and a
' forced-shutdown marker file. PoInit adapts toolbar visibility to the mode and to the logged-in
' user's group, creates the VyberNeplatni filter helper only in user mode, and focuses the current
' user's or group's row. SetRowStyle rebuilds the row highlighting. ZobrazujemSkupinu must be set
' before PoInit runs, because PoInit and SetRowStyle both branch on it, and ConnectPanelDataSource
' calls the helper that PoInit creates. Host code adds behaviour through the Func fields, which
' the supplementary-data action and the edit-form events call.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Public Class uPanelGridUzivatel

  Inherits uPanelGrid

  ''' <summary>
  ''' Filter helper bound to the "invalid" check editor on the toolbar, which switches whether rows
  ''' flagged Neplatny are listed.
  ''' </summary>
  Public Class VyberNeplatniHelper
   Inherits ToolbarCheckEditHelper

    Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
      MyBase.New(lPanel, lBarEditItemVyber)
    End Sub
    ''' <summary>
    ''' The base handling runs first. When checked, the criteria is cleared so every row is listed.
    ''' When unchecked, "Neplatny=?" is parsed with False as its parameter, so only rows whose
    ''' Neplatny is False remain.
    ''' </summary>
    Public Overrides Sub NastavCriteria(check As Boolean)
      MyBase.NastavCriteria(check)
      If check Then
        CriteriaVyber = Nothing
      Else
        CriteriaVyber = CriteriaOperator.Parse(String.Format("{0}=?", "Neplatny"), False)
      End If
    End Sub
  End Class


  ''' <summary>
  ''' Set to True to list groups instead of users. In group mode PoInit creates no filter helper,
  ''' SetRowStyle adds no logged-in highlight, and the password, parameters and locks buttons are
  ''' hidden.
  ''' </summary>
  Public ZobrazujemSkupinu As Boolean = False

  Public VyberNeplatni As VyberNeplatniHelper

  ''' <summary>
  ''' Called by the supplementary-data button and by Ctrl+F4, in both cases only when it is not
  ''' Nothing. Its Boolean result is ignored.
  ''' </summary>
  Public FuncEditDoplnkov As Func(Of Boolean) = Nothing

  ''' <summary>
  ''' Called from PredEditFormShow with the form that is about to be shown. Its return value is not
  ''' used.
  ''' </summary>
  Public FuncPredNovymUzivatelom As Func(Of bXtraForm, Boolean) = Nothing
  ''' <summary>
  ''' Receives the edit mode and the current "do not open" flag. Its return value replaces that
  ''' flag, so returning True stops the edit form.
  ''' </summary>
  Public FuncPredEditFormUzivatelom As Func(Of EditMod, Boolean, Boolean) = Nothing

  Public Sub New()
    ' This call is required by the designer.
    InitializeComponent()
    ' In the designer the toolbar items are not added to the main bar.
    If IsDesignMode Then Return
    ' Add any initialization after the InitializeComponent() call.

    PridajPolozkyNaHlavnyBar(BarFunkcie, 5)
  End Sub


  ''' <summary>
  ''' Makes the supplementary-data button visible, inserts it at position 3 of the main bar and
  ''' enables it. Being enabled is also what lets Ctrl+F4 work.
  ''' </summary>
  Public Sub PovolEditDoplnkov()
    BarButtonItemEditDoplnkov.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    itemLink = BarHlavny.ItemLinks.Insert(3, BarButtonItemEditDoplnkov)
    BarButtonItemEditDoplnkov.Enabled = True
  End Sub


  Private Sub BarButtonItemZmenaHesla_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenaHesla.ItemClick
    ZmenaHesla()
  End Sub

  ''' <summary>
  ''' Changing your own password needs full "ZmenaHesla" access and the old password entered in
  ''' LoginFormDP. Changing someone else's needs the admin group. A failed check sets error1 but
  ''' does not stop the dialog: frmZmenaHesla still opens, with NedovolMenit set to error1. The
  ''' stored password is only overwritten after OK when both entries match.
  ''' </summary>
  Private Sub ZmenaHesla()
    Dim Uzivatel As tUzivatel
    Dim error1 As Boolean
    ' The exact type of the focused row is compared, so group rows and derived types leave without
    ' doing anything.
    If Not GridView.GetRow(GridView.FocusedRowHandle).GetType Is GetType(tUzivatel) Then Return
    Uzivatel = GridView.GetRow(GridView.FocusedRowHandle)
    If Uzivatel Is Nothing Then Return
    If oAplikaciaData.AktualnyUzivatel Is Nothing Then Return

    ' Accounts of type PreHlavnyMenu keep a fixed password and are rejected before any permission
    ' check.
    If Uzivatel.TypUzivatel = eTypUzivatel.PreHlavnyMenu Then
      Info.Vystraha(My.Resources.Systém_má_pevné_heslo)
      Return
    End If

    error1 = False
    Dim OpravneniePreZmenu As Boolean = (oAplikaciaData.AktualnyUzivatel.Pristup("ZmenaHesla") = ePristup.MozeVsetko)

    If oAplikaciaData.AktualnyUzivatel.Oid.Equals(Uzivatel.Oid) Then
      If OpravneniePreZmenu Then
        'pustime zmenu hesla

      Else
        Info.Vystraha(My.Resources.Nemáte_oprávnenie_na_zmenu_vla, My.Resources.Obráťte_sa_na_Administrátora_a)
        error1 = True
      End If
    Else
      If Not oAplikaciaData.IsAdminSkupina Then
        Info.Vystraha(My.Resources.Nemáte_oprávnenie_zmeniť_heslo)
        error1 = True
      End If

    End If

    Dim povolzmenuhesla As Boolean = True
    If (Uzivatel.Oid.Equals(oAplikaciaData.AktualnyUzivatel.Oid)) And Not error1 Then
      Dim stareheslo As String = ""
      ' The stored password is passed upper-cased to the login form as the value to check against.
      ' An empty stored password passes an empty string.
      If DataSpolFun.MaHodnotu(Uzivatel.Heslo) Then stareheslo = Uzivatel.Heslo.ToUpper
      Dim form As New LoginFormDP(oAplikaciaWin, stareheslo, True) : form.Text = My.Resources.Zadajte_staré_heslo
      Dim d1 As DialogResult
      d1 = form.ShowDialog
      If d1 = DialogResult.Cancel Then
        error1 = True
        Info.Vystraha(My.Resources.Nespávne_zadané_staré_heslo, My.Resources.Zmena_hesla_nebude_vykonaná)
      End If

    End If
    If oAplikaciaData.IsAdminSkupina And error1 Then
      error1 = True
    End If
    If povolzmenuhesla Then
      Dim f As New frmZmenaHesla(oAplikaciaWin)
      f.VybranyUzivatel = Uzivatel
      f.NedovolMenit = error1
      Dim d As DialogResult
      d = f.ShowDialog
      If d = DialogResult.OK Then
        ' OK alone is not enough: the new password and its repetition must be identical, or
        ' nothing is saved.
        If f.BTextEditNoveHeslo.Text = f.BTextEditOpakovaneHeslo.Text Then
          Uzivatel.Heslo = f.BTextEditNoveHeslo.Text
          Uzivatel.Save()
          ' Save marks the object and CommitChanges writes the panel's unit of work. Without the
          ' commit the new password would not persist.
          Uow.CommitChanges()
          Dim Sprava As String = ""
          ' For an admin changing any account whose Id is not "900", a hint to inform the user is
          ' appended to the message. Otherwise, accounts with a Windows user name get their
          ' auto-start password updated to the new one.
          If (oAplikaciaData.IsAdmin = eIsAdmin.Mam) And (Uzivatel.Id <> "900") Then
            Sprava = vbCrLf + vbCrLf + My.Resources.Oznámte_to_používateľovi
          Else
            If Not String.IsNullOrEmpty(Uzivatel.WinUserName) Then
              oAplikaciaWin.SpolocneAppWin.AutoStartHesloReg(oAplikaciaData, True, Uzivatel.Heslo)
            End If

          End If
          Info.Oznam(String.Format(My.Resources.Heslo_používateľa_0_ID_1_bolo_, Uzivatel.LoginMeno, Uzivatel.Id, Sprava))
        Else
          Info.Vystraha(My.Resources.Heslo_nebolo_zmenené_nezhodujú)
        End If
      End If
    End If
  End Sub


  ''' <summary>
  ''' Alt+W without Ctrl opens web access, and Ctrl+F4 without Alt opens supplementary data. Each
  ''' runs only while its toolbar button is enabled, so hidden or disabled actions cannot be reached
  ''' from the keyboard.
  ''' </summary>
  Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
    If Not e.Control And e.Alt Then
      Select Case e.KeyCode
        Case Keys.W
          If BarButtonItemWebUdaje.Enabled Then
            UrobWebId()
          End If
      End Select
    ElseIf e.Control And Not e.Alt Then
      Select Case e.KeyCode
        Case Keys.F4
          If BarButtonItemEditDoplnkov.Enabled Then
            If Not FuncEditDoplnkov Is Nothing Then
              FuncEditDoplnkov.Invoke()
            End If
          End If
      End Select
    End If
  End Sub
  
  ''' <summary>
  ''' The dialog description is a resource prefix followed by the login name, a space and the Id.
  ''' FocusedObject is cast to tUzivatel.
  ''' </summary>
  Private Sub UrobWebId()
    If FocusedObject Is Nothing Then Return
    Dim u As tUzivatel = FocusedObject
    Dim popis As String = My.Resources.Užívateľa + u.LoginMeno + " " + u.Id
    Dim e1 As New ExternyPristupHeslo(oAplikaciaWin, FocusedObject, popis)
    e1.ShowDialog()
  End Sub

  Public Overrides Sub PoInit()
    ' The invalid-filter editor is hidden in group mode. In user mode the helper is created here,
    ' before the base initialisation.
    If ZobrazujemSkupinu Then
      BarEditItemNeplatni.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    Else
      VyberNeplatni = New VyberNeplatniHelper(Me, BarEditItemNeplatni)
    End If
    MyBase.PoInit()
    If IsDesignMode Then Return
    BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    ' The web-data button is shown only when the shared application data has ESW set.
    If oAplikaciaData.SpolocneAppData.ESW Then
      BarButtonItemWebUdaje.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    Else
      BarButtonItemWebUdaje.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End If

    NastavColorRepositoryStlpca("Farba")

    If Not oAplikaciaData.AktualnyUzivatel Is Nothing Then
      ' Users whose group is not Administrator cannot create or copy rows, so the New and
      ' icon-copy buttons are hidden.
      If oAplikaciaData.AktualnyUzivatel.Skupina.TypUzivatel = eTypUzivatel.Administrator Then
      Else
        BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
      End If


      Dim Rh As Integer
      ' The focus target is the current user's group Oid in group mode and the user's own Oid
      ' otherwise. The located value goes through GetRowHandle before the row is focused and
      ' selected.
      If ZobrazujemSkupinu Then
        Rh = GridView.LocateByValue("Oid", oAplikaciaData.AktualnyUzivatel.Skupina.Oid)
      Else
        Rh = GridView.LocateByValue("Oid", oAplikaciaData.AktualnyUzivatel.Oid)
      End If
      If Rh > 0 Then
        GridView.FocusedRowHandle = GridView.GetRowHandle(Rh)
        GridView.SelectRow(GridView.GetRowHandle(Rh))
      End If
    End If
    If ZobrazujemSkupinu Then
      'Zmena hesla
      BarButtonItemZmenaHesla.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
      'Parametre
      BarButtonItemParametre.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
      'Zamky
      BarButtonItemZamky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End If
    ' VypniCopy is called last, after all visibility changes.
    VypniCopy()
  End Sub

  ''' <summary>
  ''' The format conditions are cleared and rebuilt on each call. In user mode, rows with Prihlaseny
  ''' True turn blue. The row whose Id equals the current user's Id is bold; in group mode the
  ''' matching group's row is bold and blue. For example, a current user with Id "005" makes the row
  ''' with Id "005" bold. The base styling is applied afterwards.
  ''' </summary>
  Public Overrides Sub SetRowStyle()
    Dim fc As New bStyleFormatConditionStatic
    GridView.FormatConditions.Clear()
    If Not ZobrazujemSkupinu Then
      fc.Appearance.Options.HighPriority = True
      fc.Column = GridView.Columns(tUzivatel.Fields.Prihlaseny.PropertyName)
      fc.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
      fc.Value1 = True
      fc.Appearance.ForeColor = Color.MediumBlue
      fc.Appearance.Options.UseForeColor = True
      fc.ApplyToRow = True
      AddFormatCondition(fc)
    End If
    If Not oAplikaciaData.AktualnyUzivatel Is Nothing Then
      fc = New bStyleFormatConditionStatic
      fc.Appearance.Options.HighPriority = True
      fc.Column = GridView.Columns("Id")
      fc.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
      Dim ff = New System.Drawing.Font(DevExpress.Utils.AppearanceObject.DefaultFont, FontStyle.Bold)
      If ZobrazujemSkupinu = False Then
        fc.Value1 = oAplikaciaData.AktualnyUzivatel.Id
      Else
        fc.Appearance.ForeColor = Color.MediumBlue
        fc.Appearance.Options.UseForeColor = True
        fc.Value1 = oAplikaciaData.AktualnyUzivatel.Skupina.Id
      End If
      fc.Appearance.Font = ff
      fc.Appearance.Options.UseFont = True

      fc.ApplyToRow = True
      AddFormatCondition(fc)
    End If
    MyBase.SetRowStyle()
  End Sub

  Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUplatnitOpravnenia.ItemClick
    ' A wait form is shown, focus moves to the next control and messages are pumped, so the form
    ' is painted before the long reload starts.
    SpolFun.WaitForStartApp(True, My.Resources.Čakajte_prosím, My.Resources.Uplatnenie_oprávnenia, Nothing, New Point(), False)
    Me.SelectNextControl(Me, True, False, True, False)
    Application.DoEvents()

    ' Licences and the current user's permissions are reloaded on the main form's data, its menus
    ' are rebuilt and it navigates to its current menu text. The same reload then runs on this
    ' panel's own data, and the wait form closes.
    AplikaciaWin.MainForm.AplikaciaData.LicencieReload()
    AplikaciaWin.MainForm.AplikaciaData.NacitajOpravnenieAktualnehoUzivatela(True)
    AplikaciaWin.MainForm.PripravOknaNaMenu()
    AplikaciaWin.MainForm.Navigacia(AplikaciaWin.MainForm.MenuText)
    oAplikaciaData.LicencieReload()
    oAplikaciaData.NacitajOpravnenieAktualnehoUzivatela(True)


    SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, New Point(), False)

  End Sub

  Private Sub BarButtonItemPoslatSysSpravu_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPoslatSysSpravu.ItemClick
    Dim U As tUzivatel = GridView.GetRow(GridView.FocusedRowHandle)

    ' A system message can be sent only to a user who is currently logged in. Otherwise an
    ' information message is shown.
    If U.Prihlaseny Then
      SystemoveSpravy.VytvoritNovu(U, oAplikaciaData, "")
    Else
      Info.Oznam(My.Resources.Tento_používateľ_nie_je_prihlá)
    End If

  End Sub

  Private Sub BarButtonItemParametre_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemParametre.ItemClick
    Dim Uzivatel As tUzivatel
    Uzivatel = GridView.GetRow(GridView.FocusedRowHandle)
    If Uzivatel Is Nothing Then Return
    If oAplikaciaData.AktualnyUzivatel Is Nothing Then Return
    ' Outside the Administrator group, only your own row is allowed, and only with full
    ' "ZmenaHesla" access.
    If oAplikaciaData.AktualnyUzivatel.Skupina.TypUzivatel <> eTypUzivatel.Administrator Then
      If (oAplikaciaData.AktualnyUzivatel.Oid.Equals(Uzivatel.Oid)) And (oAplikaciaData.AktualnyUzivatel.Pristup("ZmenaHesla") = ePristup.MozeVsetko) Then
        'pustime zmenu hesla
      Else
        Info.Vystraha(My.Resources.Nemáte_oprávnenie_zmeniť_globá)
        Return
      End If
    End If
    Dim Uz As tUzivatel
    Uz = GridView.GetRow(GridView.FocusedRowHandle)
    Dim aktualenuz As tUzivatel
    aktualenuz = oAplikaciaWin.AplikaciaData.AktualnyUzivatel
    ' The focused user is fetched again by Oid through the current user's session, so the settings
    ' work on an object from that same unit of work.
    Uz = CType(aktualenuz.Session, UnitOfWorkSun).GetObjectByKey(GetType(tUzivatel), Uz.Oid)
    ' The fetched user becomes the settings user only while the settings window is open.
    ' Afterwards the current user is restored and the temporary settings user is cleared.
    oAplikaciaWin.AplikaciaData.NastavUzivatelaPreNastavenia(Uz)
    AplikaciaWin.MainForm.NastavenieAplikacie(oAplikaciaWin, True, 0)
    oAplikaciaWin.AplikaciaData.NastavUzivatelaPreNastavenia(aktualenuz)
    oAplikaciaWin.AplikaciaData.VynulujDocasnehoUzivatelaPreNastavenia()
  End Sub

  Private Sub BarButtonItemZamky_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZamky.ItemClick
    Dim f As New GridZamky(oAplikaciaWin)
    f.Show()

  End Sub

  Private Sub BarButtonItemWebUdaje_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemWebUdaje.ItemClick
    UrobWebId()
  End Sub

  Private Sub BarButtonItemEditDoplnkov_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEditDoplnkov.ItemClick
    'Otvorenie doplnkovych udajov
    If Not FuncEditDoplnkov Is Nothing Then
      FuncEditDoplnkov.Invoke()
    End If
  End Sub

  Private Sub uPanelGridKarta_PredEditFormShow(lform As bXtraForm) Handles Me.PredEditFormShow
    If Not FuncPredNovymUzivatelom Is Nothing Then
      FuncPredNovymUzivatelom.Invoke(lform)
    End If
  End Sub

  ''' <summary>
  ''' nespusti is passed by reference, so the host function's result decides whether the edit form
  ''' opens.
  ''' </summary>
  Private Sub uPanelGridKarta_PredEditFormCreate(EditMod As EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
    If Not FuncPredEditFormUzivatelom Is Nothing Then
      nespusti = FuncPredEditFormUzivatelom.Invoke(EditMod, nespusti)
    End If
  End Sub

  Private Sub BarButtonItemImport_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImport.ItemClick
    If FocusedObject Is Nothing Then Return
    ' After importing settings from another user, the grid is refreshed so the changed data shows.
    If MozeImportovat() Then
      NastaveniaExportImportWin.ImportNastaveniOdUzivatela(FocusedObject, oAplikaciaWin)
      RefreshGrid()
    Else
      Info.Zakaz({"Nemáte oprávnenie importovať nastavenia iným používateľom."})
    End If
  End Sub

  Private Sub BarButtonItemImportSubor_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportSubor.ItemClick
    If FocusedObject Is Nothing Then Return
    If MozeImportovat() Then
      NastaveniaExportImportWin.ImportNastaveniZoSuboru(FocusedObject, oAplikaciaWin)
      RefreshGrid()
    Else
      Info.Zakaz({"Nemáte oprávnenie importovať nastavenia iným používateľom."})
    End If
  End Sub

  Private Sub BarButtonItemExport_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExport.ItemClick
    NastaveniaExportImportWin.ExportNastaveniDoSuboru(FocusedObject, oAplikaciaWin)

  End Sub

  ''' <summary>
  ''' Importing into your own row is always allowed. For any other row, the current user needs full
  ''' access to "ImportNastaveni".
  ''' </summary>
  Private Function MozeImportovat() As Boolean
    Dim uzivatel As tUzivatelBase = FocusedObject
    Return If(uzivatel.Oid = oAplikaciaData.AktualnyUzivatel.Oid, True, oAplikaciaData.AktualnyUzivatel.AktualneOpravnenia("ImportNastaveni").Pristup = ePristup.MozeVsetko)
  End Function

  Private Sub BarButtonItemZmenaZastupujuceho_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenaZastupujuceho.ItemClick
    Dim u As tUzivatel = FocusedObject
    Dim z As New Zastupovanie(oAplikaciaWin)
    ' The substitute is changed only if Zastupovanie's permission check passes for the focused
    ' user.
    If z.PreverOpravnenieNaZmenuZastupujuceho(u) Then
      z.ZmenZastupujuceho(u)
    End If
  End Sub

  Private Sub BarButtonItemDopOprav_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDopOprav.ItemClick
    Dim x As Konverzie
    ' The conversion type comes from the shared application data and is created with the
    ' application data and the Setup mode. Its progress events are routed to the window only while
    ' it runs. The agenda permission catalogue is created before the data-filling step for a
    ' version change after installation.
    x = Activator.CreateInstance(oAplikaciaData.SpolocneAppData.TypKonverzie, oAplikaciaData, EcoSpustit.Setup)
    AddHandler x.AktualizujProgress, AddressOf AplikaciaWin.AktualizujProgress
    AddHandler x.AktualizujProgressSQL, AddressOf AplikaciaWin.AktualizujProgressSQL
    x.CoSpustit = EcoSpustit.Setup
    x.VytvorCiselnikOpravneniAgendy()

    x.NaplnenieDatPoPoradi(eRocneKonverzie.OtvorenieAplikacieZmenaVersiePoInstalacii, eNaplnenieCiselnikov.AlebaNove)
    RemoveHandler x.AktualizujProgress, AddressOf AplikaciaWin.AktualizujProgress
    RemoveHandler x.AktualizujProgressSQL, AddressOf AplikaciaWin.AktualizujProgressSQL

  End Sub


  Private Sub BarButtonItemPodpisPreTlac_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPodpisPreTlac.ItemClick
    NastavitPodpisPreTlac()
  End Sub

  Private Sub NastavitPodpisPreTlac()
    Dim Uzivatel As tUzivatel
    Uzivatel = GridView.GetRow(GridView.FocusedRowHandle)
    If Uzivatel Is Nothing Then Return
    Dim f As New UzivatelPodpis(oAplikaciaWin, Uzivatel)
    ' The signature is saved and committed only when the dialog returns OK.
    If f.ShowDialog = DialogResult.OK Then
      Uzivatel.SaveAndCommit()
    End If
  End Sub

  Public Overrides Sub ConnectPanelDataSource(PanelGrid As uPanelGrid)
    MyBase.ConnectPanelDataSource(PanelGrid)
    ' After the data source reconnects, the invalid-row filter is applied again from the check
    ' editor's current value, but only when that value is set.
    If DataSpolFun.MaHodnotu(BarEditItemNeplatni.EditValue) Then
      VyberNeplatni.UplatniCriteriaPodlaEditValue(CBool(BarEditItemNeplatni.EditValue))
    End If
  End Sub

  Private Sub BarButtonItemEcoSunKill_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEcoSunKill.ItemClick
    If Not Info.Yn({"Aplikácia bude násilne ukončená všetkým používateľom, pokračovať?"}) Then Return
    ' After confirmation, the kill marker file in the application directory is deleted and
    ' recreated empty. The confirmation text warns that this forcibly ends the application for all
    ' users.
    Dim file As System.IO.FileInfo = New System.IO.FileInfo(System.IO.Path.Combine(oAplikaciaData.Cesty.Adresar, "EcoSun.kill"))
    Subory.SuborVymaz(file.FullName)
    Subory.StrToFile(String.Empty, file.FullName, False, "")
  End Sub

End Class
