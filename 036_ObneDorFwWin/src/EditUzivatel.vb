' An edit form for one user record. The constructor calls InitProperties, which binds the editor
' controls to the user object and its lookups. Form Load then narrows what can be edited, based on
' the record's ID, the current user's group and permissions. Shown decides whether the auto-login
' and email items are visible. The auto-login button writes the Windows account name both into the
' edited object and straight into the database through a separate unit of work. A login change on
' validation copies the user's settings files to the new name. The language selector and JazykUIe
' are kept in step through the ZmenilSaJazyk event.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class EditUzivatel
    Inherits _frmEditDetail

    ' prístup do DB je zablokovaný
    Private ZakazatPristup As Boolean = False

    ''' <summary>
    ''' Captured at the end of Load. BTextEditLoginMeno_Validated compares it with the current login
    ''' to detect a rename, and uses it as the source settings folder name.
    ''' </summary>
    Private PovodneLoginMeno As String
    ''' <summary>
    ''' Holds the auto-login button's designer caption so ZmenAutoPrihlNazov can restore it whenever
    ''' WinUserName is empty.
    ''' </summary>
    Private textAuto As String = ""

    ''' <summary>
    ''' Starts as sk. InitProperties replaces it with the application language and ZmenilSaJazyk
    ''' replaces it with the selector's language.
    ''' </summary>
    Private akyJazykSkratka As eTypJazyka = eTypJazyka.sk

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' InitProperties is skipped in design mode so the designer never touches application data.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)

        MyBase.New(EDP)

        InitializeComponent()
        If Systemove.IsDesignMode Then Return

        InitProperties()
    End Sub

    Private ReadOnly Property EditObjectUzivatel As tUzivatel
        Get
            Return CType(EditObject, tUzivatel)
        End Get
    End Property

    Private Sub InitProperties()
        ' New and copied records mark ZapisovalNoveho as betakosan_uzivatel, but only if it has
        ' not been set yet.
        If EditMod = EditMod.Novy Or EditMod = EditMod.Kopia Then
            If AplikaciaData.SpolocneAppData.ZapisovalNoveho = eZapisovalNoveho.nenastavene Then
                AplikaciaData.SpolocneAppData.ZapisovalNoveho = eZapisovalNoveho.betakosan_uzivatel
            End If
        End If

        BLangImage1.oAplikaciaData = AplikaciaData

        akyJazykSkratka = AplikaciaData.SpolocneAppBase.SkratkaJazyka

        BindXpoTextEdit(BTextEditLoginMeno, "LoginMeno")
        BindXpoTextEdit(BTextEditPriezvisko, "Priezvisko")
        BindXpoTextEdit(BTextEditMeno, "Meno")
        BindXpoTextEdit(BTextEditEmail, "Mail")
        BindXpoTextEdit(BTextEditTelefon, "Telefon")
        BindXpoTextEdit(BTextEditWinName, "WinUserName")
        BindXpoTextEdit(BCalcEditKlapka, tUzivatel.Fields.Klapka.PropertyName)
        BindXpoTextEdit(BTextEditSMSport, "SmsPort")
        BindXpoTextEdit(BSpinEditSadzba, "SadzbaPrace")
        BindXpoTextEdit(BTextEditFunkcia, "Funkcia")
        BindXpoTextEdit(BTextEditTitul, "Titul")
        BindXpoColorEdit(BColorPickEditFarba, "Farba")
        BindXpoTextEdit(BTextEditCisloKarty, "CisloKarty")
        BindXpoTextEdit(BTextEditID, "Id")

        BindXpoCheckEdit(BCheckEditNeplatny, "Neplatny")
        BindXpoCheckEdit(BCheckEditWebBlokovany, "WebBlokovane")

        BTextEditTypPouzivatela.Text = EditObjectUzivatel.TypUzivatel.ToString
        BTextEditTypPouzivatela.Enabled = False

        BindXpoLookup(BLookUpEditXnoSkupina,
                      "LoginMeno",
                      New XPCollectionSun(EditUnitOfWork, GetType(tUzivatelSkupina)),
                      "Skupina!",
                      {"LoginMeno"})

        Dim CriteriaUserID As CriteriaOperator
        ' Excludes the edited user's own Oid, so a user cannot be chosen as their own superior or
        ' substitute.
        CriteriaUserID = CriteriaOperator.Parse("Oid<>?", EditObject.Oid)

        ' One collection serves both the superior and the substitute lookups.
        Dim oCollectionUzivatel = New XPCollectionSun(EditUnitOfWork,
                                                      GetType(tUzivatel),
                                                      CriteriaUserID)
        BindXpoLookup(BLookUpEditXnoNadriadeny,
                                  "LoginMeno",
                                  oCollectionUzivatel,
                                  "Nadriadeny!",
                                  {"LoginMeno"})

        BindXpoLookup(BLookUpEditXnoZatupujuci,
                                          "LoginMeno",
                                          oCollectionUzivatel,
                                          "Zastupujuci!",
                                          {"LoginMeno"})


        BindImageComboBoxEditEnum(BEnumGridLookUpEditStatusUziv, GetType(eStatusUzivatela), "StatusUzivatela", False)

        'BCheckedComboBoxEditPovolenePC
        BindCheckedComboBox(BCheckedComboBoxEditPovolenePC,
                            New XPCollectionSun(Of tPocitac)(EditUnitOfWork),
                            "NazovIDTento", "PocitacID",
                            "PovolenePC")

        ' ak je nastavena premenná - kontrola opravneni, zobrazime panel uziv. opravneni
        If AplikaciaData.ApplyUserPremissions = True Then
            ' The permission panels are only initialised as child editors of this record when
            ' permission checking is on; Load hides them otherwise.
            UpanelGridOpravnenia1.JeVEditOkne = True
            UpanelGridOpravnenia1.InitAsChildEdit(EditObject, "Opravnenia", Nothing, AplikaciaWin, True, Nothing, True)
            UpanelGridOpravneniaAgenda1.JeVEditOkne = True
            UpanelGridOpravneniaAgenda1.InitAsChildEdit(EditObject, "OpravneniaAgenda", Nothing, AplikaciaWin, True, Nothing, True)
        End If

        Dim EditUzivatelBase = CType(EditObject, tUzivatel)
        ' A record with no language gets the application language, so the selector shows a real
        ' language.
        If EditUzivatelBase.JazykUIe = eTypJazyka.Nic Then
            EditUzivatelBase.JazykUIe = akyJazykSkratka
        End If

        BLangImage1.jeVCiselniku = True
        BLangImage1.setLang(EditUzivatelBase.JazykUIe)

        ' The designer caption must be saved before ZmenAutoPrihlNazov can overwrite it.
        textAuto = BSimpleButtonAUTOPrih.Text
        ZmenAutoPrihlNazov()

        ' Subscribed only after the initial setLang calls above.
        AddHandler BLangImage1.ZmenilSaJazyk, AddressOf ZmenilSaJazyk

    End Sub

    ''' <summary>
    ''' An empty WinUserName restores the original caption, meaning auto-login can be set. Any value
    ''' switches the caption to the cancel-auto-login text.
    ''' </summary>
    Private Sub ZmenAutoPrihlNazov()

        If String.IsNullOrEmpty(EditObjectUzivatel.WinUserName) Then
            BSimpleButtonAUTOPrih.Text = textAuto
        Else
            BSimpleButtonAUTOPrih.Text = My.Resources.Zrušiť_automatické_prihlásenie
        End If
    End Sub

    Public Overrides Sub FormLoad()
        ' The language is reapplied after the base load so the selector matches JazykUIe.
        MyBase.FormLoad()

        Dim EditUzivatel = CType(EditObject, tUzivatel)
        BLangImage1.setLang(EditUzivatel.JazykUIe)
    End Sub

    Private Sub EditUzivatel_AfterSave() Handles Me.AfterSave

        ' After a save, the application's logged-in user data is refreshed from this record.
        AplikaciaWin.AktualizujPrihlaseneho(EditObjectUzivatel)

    End Sub

    Private Sub EditUzivatel_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If (EditMod = EditMod.Novy) Or (EditMod = EditMod.Kopia) Then

        End If

    End Sub

    Private Sub EditUzivatel_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Systemove.IsDesignMode Then Return

        ' Without permission checking, the permissions tab is hidden, the form sizes to its
        ' content and the group cannot be changed.
        If AplikaciaData.ApplyUserPremissions = False Then
            TabbedControlGroup1.Visibility = LayoutVisibility.Never
            UpanelGridOpravneniaAgenda1.Visible = False
            AutoSize = True
            AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
            BLookUpEditXnoSkupina.Enabled = False
        End If

        BCheckEditNeplatny.ToolTip = ""

        If EditMod = EditMod.Novy Then
            ' A new record that already carries an Id has it cleared and gets the placeholder
            ' login "Nove Meno".
            If Not String.IsNullOrEmpty(EditObjectUzivatel.Id) Then
                EditObjectUzivatel.Id = Nothing
                EditObjectUzivatel.LoginMeno = "Nove Meno"
            End If
        Else
            ' Users with Id 900 or 990 keep their group and login locked and cannot be marked
            ' invalid.
            If EditObjectUzivatel.Id = "900" Or EditObjectUzivatel.Id = "990" Then
                BLookUpEditXnoSkupina.Enabled = False
                BTextEditLoginMeno.Enabled = False
                BCheckEditNeplatny.ReadOnly = True
                BCheckEditNeplatny.ToolTip = "ID 900 a 990 nemôžu byť zneplatnený"
            End If
        End If

        ' A non-admin editing an existing record can never change the invalid flag, the group or
        ' the superior. New records are left as they are.
        If AplikaciaData.AktualnyUzivatel.Skupina.TypUzivatel <> eTypUzivatel.admin Then
            If EditMod = EditMod.Novy Then
            Else
                BCheckEditNeplatny.ReadOnly = True
                BCheckEditNeplatny.ToolTip = "Len užívatelia v admin skupine môžu zneplatniť užívateľov."

                ' A non-admin opening someone else's record gets a form with editing and creating
                ' disabled, and ZakazatPristup is set.
                If AplikaciaData.AktualnyUzivatel.Oid.Equals(EditObject.Oid) = False Then
                    ZakazOpravuNovy(True, False)
                    ZakazatPristup = True
                End If
                BLookUpEditXnoSkupina.Enabled = False
                BLookUpEditXnoNadriadeny.Enabled = False
            End If
        End If

        ' A denied SpravaPouzivatelov permission disables editing with the record's NovyZaznam
        ' flag and shows a warning.
        If AplikaciaData.AktualnyUzivatel.Pristup("SpravaPouzivatelov") = ePristup.Zakazat Then
            ZakazOpravuNovy(EditObject.NovyZaznam, False)
            Info.Vystraha(My.Resources.Nemôžete_spravovať_užívateľov_)
        End If

        ' Taken last, after the Id and login reset for new records, so a later rename is measured
        ' against the value shown on screen.
        PovodneLoginMeno = EditObjectUzivatel?.LoginMeno
    End Sub

    Private Sub GridUzivatel_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Systemove.IsDesignMode Then Return

        ' The auto-login item appears only when users edit their own record and hold
        ' PovolitAutoPrihlasenie. In that case the email item is also shown; otherwise it is shown
        ' only for operator.
        If AplikaciaData.AktualnyUzivatel.Oid.Equals(EditObject.Oid) And
                        AplikaciaData.AktualnyUzivatel.Pristup("PovolitAutoPrihlasenie") Then
            LayoutControlItem17.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItemEmail1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItem17.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            If AplikaciaData.IsAdmin = eIsAdmin.[operator] Then
                LayoutControlItemEmail1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                LayoutControlItemEmail1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If


        End If
    End Sub

    Private Sub ZmenilSaJazyk(akaSkratka As String, e As EventArgs)
        ' Reads the language chosen in the selector, stores it on the record and in the field, and
        ' reapplies it to the selector.
        akyJazykSkratka = BLangImage1.AktualnyJazyk.TypJazyka
        Dim EditUzivatel = CType(EditObject, tUzivatel)
        EditUzivatel.JazykUIe = akyJazykSkratka
        BLangImage1.setLang(EditUzivatel.JazykUIe)
    End Sub

    Private Sub PrihlasovaciForm_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not IsDisposed Then
            RemoveHandler BLangImage1.ZmenilSaJazyk, AddressOf ZmenilSaJazyk
        Else
            Return
        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAUTOPrih.Click

        Dim pokracovat = True
        ' A user with a password must re-enter it in LoginFormDP. Cancelling shows a warning and
        ' leaves the setting unchanged.
        If Not String.IsNullOrEmpty(EditObjectUzivatel.Heslo) Then
            Dim kontrolaHesla As New LoginFormDP(AplikaciaWin, EditObjectUzivatel.Heslo, True)
            kontrolaHesla.Text = My.Resources.Zadajte_vaše_heslo_do_aplikáci
            If kontrolaHesla.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Info.Vystraha({My.Resources.Nesprávne_heslo0,
                               My.Resources.Zmena_nastavenia_nebude_vykona})
                pokracovat = False
            End If
        End If

        If pokracovat Then
            ' The button toggles. An empty WinUserName asks whether to bind the current Windows
            ' account (Environment.UserName); declining stores an empty string. A filled one is
            ' cleared without asking.
            If String.IsNullOrEmpty(EditObjectUzivatel.WinUserName) Then
                If Info.Yn(String.Format(My.Resources.Nastaviť_pre_používateľa_0_aut, EditObjectUzivatel.LoginMeno, Environment.UserName)) Then
                    EditObjectUzivatel.WinUserName = Environment.UserName
                Else
                    EditObjectUzivatel.WinUserName = ""
                End If
            Else
                EditObjectUzivatel.WinUserName = ""
            End If
            ' The text editor and the caption are updated so the form shows the new value at once.
            BTextEditWinName.EditValue = EditObjectUzivatel.WinUserName

            ZmenAutoPrihlNazov()

            ' A separate unit of work loads the same user by Oid and commits WinUserName
            ' immediately, whether or not the form itself is later saved or cancelled.
            Using uow2 = New UnitOfWorkSun(AplikaciaData)
                Dim oUzivatel = uow2.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Oid = ?", EditObject.Oid))

                If oUzivatel IsNot Nothing Then
                    oUzivatel.WinUserName = EditObjectUzivatel.WinUserName

                    If Not String.IsNullOrEmpty(oUzivatel.WinUserName) Then
                        ' With auto-login set, the password goes to AutoStartHesloReg. When it is
                        ' cleared, the fixed literal "???" is passed instead.
                        AplikaciaWin.SpolocneAppWin.AutoStartHesloReg(AplikaciaData, True, EditObjectUzivatel.Heslo)
                    Else
                        AplikaciaWin.SpolocneAppWin.AutoStartHesloReg(AplikaciaData, True, "???")
                    End If

                    Info.Oznam(My.Resources.Zmena_automatického_prihláseni)
                End If
                uow2.CommitChanges()
            End Using

        End If
    End Sub

    Private Sub BLookUpEditXnoZatupujuci_Enter(sender As Object, e As EventArgs) Handles BLookUpEditXnoZatupujuci.Enter

        Dim mZastupovanie As New Zastupovanie(AplikaciaWin)
        ' When Zastupovanie refuses the change, focus jumps to the login box so the substitute
        ' lookup cannot be edited.
        If mZastupovanie.PreverOpravnenieNaZmenuZastupujuceho(EditObjectUzivatel) = True Then

        Else
            ActiveControl = BTextEditLoginMeno

        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are handed to the shared reset routine.
        LayoutUpgradeReset(sender, e)

    End Sub

    Private Sub BTextEditLoginMeno_Validated(sender As Object, e As EventArgs) Handles BTextEditLoginMeno.Validated
        '''''' Zmenu user loginu'''''
        Dim Ed = EditObjectUzivatel
        ' Runs only after the form has loaded, only for saved records whose login really changed,
        ' and only if the record passes Validacia.
        If Loaded Then
            If Ed Is Nothing Then
                Return
            End If
            If Ed.NovyZaznam Then
                Return
            End If
            If Not PovodneLoginMeno = Ed.LoginMeno Then
                If Not Ed.Validacia() Then
                    Return
                End If
                Dim settingsPath = AplikaciaData.Cesty.Settings
                Dim allPath = Path.Combine(AplikaciaData.Cesty.Settings, "(All)")
                Dim PovodnyUName = PovodneLoginMeno
                Dim NovyUName = Ed.LoginMeno
                Dim PovodnyFullPath = Path.Combine(AplikaciaData.Cesty.Settings, PovodnyUName)
                Dim NovyFullPath = Path.Combine(AplikaciaData.Cesty.Settings, NovyUName)
                Dim KoniecSpravy = "Neuložte zmeny a skúste znovu."
                ' Answering No copies nothing, and the rename still stands. Answering Yes keeps
                ' the layouts by copying them, as long as the three checks below pass.
                If Info.Yn("POZOR! Zmenou Loginu sa stratia používateľove rozloženia stĺpcov a zapamätané hodnoty prvkov.",
                        "Zachovať rozloženia?") Then
                    ' The rename is refused while the old folder is missing, a folder for the new
                    ' name already exists, or the user is logged in.
                    If Not Directory.Exists(PovodnyFullPath) Then
                        Info.Zakaz($"ERROR: zdrojový priečinok neexistuje: {PovodnyFullPath}", KoniecSpravy)
                        Return
                    End If
                    If Directory.Exists(NovyFullPath) Then
                        Info.Zakaz($"ERROR: cieľový priečinok už existuje: {NovyFullPath}", KoniecSpravy)
                        Return
                    End If
                    If Ed.Prihlaseny Then
                        Info.Zakaz("ERROR: používateľ by mal byť odhlásený", KoniecSpravy)
                        Return
                    End If

                    ' Copies Settings\<old login> to Settings\<new login>, overwriting files. The
                    ' old folder stays in place.
                    My.Computer.FileSystem.CopyDirectory(PovodnyFullPath, NovyFullPath, True)

                    ' Only subfolders of Settings\(All), at any depth, are searched. Files lying
                    ' directly in (All) are not, because GetDirectories does not return the folder
                    ' itself.
                    For Each di In New DirectoryInfo(allPath).GetDirectories("*", SearchOption.AllDirectories)
                        ' Matches files whose names end in _<old login>.xml. For old login jan,
                        ' Grid_jan.xml matches and is copied under a name built by ReplaceLast
                        ' with the new login, overwriting any existing file. The original stays.
                        For Each fi In di.GetFiles($"*_{PovodnyUName}.xml")
                            Dim povodnyName = fi.FullName
                            Dim novyName = ReplaceLast(fi.FullName, PovodnyUName, NovyUName)
                            File.Copy(povodnyName, novyName, True)
                        Next
                    Next

                End If
            End If
        End If

    End Sub

End Class
