' Settings panel for global and per-user options of the EcoSun application. On load it binds
' editors to the framework, global and user settings objects and reads the autostart state from
' the registry. On save, Validator writes or removes the Windows Run entry and the encrypted
' silent-login password, both through the shared registry helpers. Other handlers register the
' .eso file type, show startup parameters, count logged-in users and start or cancel audit-log
' archiving. A Mini licence hides the archiving and advanced-tools items after everything else is
' set up.
Imports System.Windows.Forms
Imports System.Linq
Imports DevExpress.XtraEditors
Imports Microsoft.Win32
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.BaseETypes
Imports System.ComponentModel
Imports DevExpress.Utils
Imports SUN = ObneDor.Fw.Win

Public Class parGlobalne : Inherits _parEcoSun
#Region "Premenne"
    Private Const Hostkoncovka As String = ".vshost.exe"
    ''' <summary>
    ''' The Run value name is used for reading, writing and deleting, so renaming it would leave
    ''' existing entries behind.
    ''' </summary>
    Private Const constObneDorEcoSunLoader As String = "ObneDor EcoSun Loader"
    Private Const constHKCURun As String = "Software\Microsoft\Windows\CurrentVersion\Run"
    ''' <summary>
    ''' Sentinel returned when no password is stored, and also the RC4 key used when the computer
    ''' name is empty.
    ''' </summary>
    Private Const STR_No_pass As String = "-no_pass-"
#End Region

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' Toto vola Windows Form Designer.
        Me.InitializeComponent()

        ' Pridajte prípadnýingicializačný kód po volaní metódy InitializeComponent().
    End Sub

    ''' <summary>
    ''' Override, kedy sa možno kontrolovať zadané údaje. True ak možno uložiť.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function Validator() As Boolean
        ' Applies side effects when saving: the Run entry follows the check box, and the main
        ' form's close button follows the tray option. It always returns True, so nothing here
        ' blocks saving.
        AutoStartProgramu(BCheckEditAutoStart.Checked)
        AplikaciaWin.MainForm.CloseButtonIsSilentMode = BCheckEditMinimizeDoSysTray.Checked
        Validator = True
    End Function
#Region "Registre"
    ''' <summary>
    ''' When writing, encrypts akeHeslo, or the current user's password if akeHeslo is Nothing, and
    ''' returns an empty string. When reading, returns the decrypted value, or STR_No_pass unchanged
    ''' when nothing is stored, so callers must compare against that sentinel.
    ''' </summary>
    Public Shared Function AutoStartHesloReg(ByVal AplikaciaData As AplikaciaData, ByVal Zapis As Boolean, Optional ByVal akeHeslo As String = Nothing) As String
        ' Called before OpenSubKey, because OpenSubKey returns Nothing for a missing key and the
        ' calls below would then fail.
        EcoSunGlobal.InitRegistryEcoSun()
        Dim XRegEcoSun As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\ObneDor\EcoSun", True)
        Dim heslo As String = String.Empty
        If Zapis Then
            Dim aheslo As String
            If akeHeslo IsNot Nothing Then
                aheslo = CryptUserPass(akeHeslo, True)
            Else
                aheslo = CryptUserPass(AplikaciaData.AktualnyUzivatel.Heslo, True)
            End If
            XRegEcoSun.SetValue("SilentModePasswd", aheslo)
        Else
            heslo = XRegEcoSun.GetValue("SilentModePasswd", STR_No_pass).ToString
            If Not heslo.Equals(STR_No_pass) Then heslo = CryptUserPass(heslo, False)
        End If
        XRegEcoSun.Close()
        Return heslo
    End Function

    Private Function JeAutoStartProgramu() As Boolean
        ' CreateSubKey opens the Run key even if it is absent. A missing value reads as an empty
        ' string, never matches the command, and so yields False.
        Dim XRegHKCURun As RegistryKey = Registry.CurrentUser.CreateSubKey(constHKCURun)
        Dim ese_app_value As String = XRegHKCURun.GetValue(constObneDorEcoSunLoader, String.Empty).ToString
        XRegHKCURun.Close()
        ' Compares against the full command for the current login and data environment, ignoring
        ' case. An entry written for another user or environment therefore shows as not enabled.
        Return ese_app_value.Equals(VratAutoStartString, StringComparison.CurrentCultureIgnoreCase)
    End Function

    ''' <summary>
    ''' Returns True only when the user has full access to ZmenaParamPriloh. Otherwise it returns
    ''' False and, if Zobraz is set, warns.
    ''' </summary>
    Public Function PovolenePrilohy(ByVal Zobraz As Boolean) As Boolean
        Dim Povolenie As Boolean = False
        If ParentFormEcoSun.AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("ZmenaParamPriloh") = ePristup.Plny Then
            Povolenie = True
        Else
            Povolenie = False
            If Zobraz Then
                Info.Vystraha(My.Resources.NastaveniaparGlobalneNemateOpravnenieVykonatTutoOperaciu, "ZmenaParamPriloh")
            End If
        End If
        Return Povolenie
    End Function
    Private Function VratAutoStartString() As String
        ' Example: executable C:\App\EcoSun.exe, login user1, environment Env1 gives
        ' C:\App\EcoSun.exe "-silent:user1;Env1". The executable path itself is not quoted.
        Return String.Format("{0} ""-silent:{1};{2}""", Application.ExecutablePath, ParentFormEcoSun.AplikaciaDataEcoSun.AktualnyUzivatel.LoginMeno, ParentFormEcoSun.AplikaciaDataEcoSun.AktualneDatoveProstredie.Nazov)
    End Function

    ''' <summary>
    ''' Enabling writes the Run value and stores the password together. Disabling deletes only the
    ''' Run value and leaves the stored password, and any error from the deletion is ignored.
    ''' </summary>
    Private Sub AutoStartProgramu(ByVal Zapis As Boolean)
        Dim XRegHKCURun As RegistryKey = Registry.CurrentUser.OpenSubKey(constHKCURun, True)
        If Zapis Then
            XRegHKCURun.SetValue(constObneDorEcoSunLoader, VratAutoStartString)
            ' Rewriting the password each time keeps it in line with the user named in the Run
            ' command.
            AutoStartHesloReg(ParentFormEcoSun.AplikaciaData, True)
        Else
            Try
                If XRegHKCURun.GetValue(constObneDorEcoSunLoader) IsNot Nothing Then XRegHKCURun.DeleteValue(constObneDorEcoSunLoader)
            Catch ex As Exception
            End Try

        End If
        XRegHKCURun.Close()
    End Sub

#End Region

    Private Sub parGlobalne_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            Dim MainForm As frmMDIEcoSunMain = ADE.odkazAplikaciaWin?.MainForm
            If MainForm IsNot Nothing Then
                ' If archiving is already running, the button starts as a stop button, matching
                ' the toggle in its click handler.
                If MainForm.BackgroundWorkerArchivaciaAuditlog.IsBusy Then
                    BSimpleButtonArchivovatAuditlog.Text = My.Resources.NastaveniaparGlobalneZastavitArchivaciu
                End If
            End If
            BCheckEditKontrolaAktualizacii.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "KontrolovatAktualizacie", True))

            BSimpleButtonAsociaovatEso.Text = String.Format("{0} {1}", BSimpleButtonAsociaovatEso.Text, "eso".ToUpper)
            BCheckEditPokrocileNastroje.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "PokrocileNastrojeAnalyzy", True))

            BCheckEditAutomatArchivaciaAuditlog.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ArchivovatAuditLogAutomaticky", True))
            BSpinEditDniArchivacie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ArchivovatAuditLogDni", True))
            BindXpoLookup(BLookUpEditUzivatelArchivacia, "LoginMeno", XpColPlatniUzivatelia(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, Nothing), "ArchivovatAuditLogUzivatel!", {"LoginMeno"}, NastaveniaGlobal, 0)

            BCheckEditMinimizeDoSysTray.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "ZatvoritDoSysTray", True))

            BCheckEditZalohovat.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "PonuknutZalohovanie", True))
            ' The state comes from the registry rather than a settings object, so it reflects this
            ' computer. Setting it raises CheckedChanged, which can force and lock the tray
            ' option.
            BCheckEditAutoStart.Checked = JeAutoStartProgramu()
            AktualizujBlokovane()
            OznacGlobalnePrvky(BLayoutControl1)
            NastavZobrazeniePrvku(BCheckEditAutoStart, eNastavenieParamPrvku.Pocitac)
            ' Runs last so the Mini licence overrides the values bound above.
            NastavMini()
        End If
    End Sub


    Private Sub NastavMini()
        ' Under a Mini licence both flags are cleared and the archiving and advanced-analysis
        ' layout items are hidden.
        If Licencie.Mini Then
            NastaveniaGlobal.ArchivovatAuditLogAutomaticky = False
            NastaveniaGlobal.PokrocileNastrojeAnalyzy = False
            SimpleLabelItem3.ContentVisible = False
            LayoutControlItem7.ContentVisible = False ' tieto su v jednej vyskladaci
            BLayoutControlItem1.ContentVisible = False
            BLayoutControlItem2.ContentVisible = False
            LayoutControlItem11.ContentVisible = False
            SimpleLabelItem4.ContentVisible = False  ' itemy medzi kategoriami vo vyskladaci
            SimpleLabelItem2.ContentVisible = False
            LayoutControlItem6.ContentVisible = False
            SimpleLabelItem5.ContentVisible = False
            LayoutControlItem3.ContentVisible = False
            LayoutControlItem2.ContentVisible = False
            LayoutControlItem5.ContentVisible = False
        End If
    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonAsociaovatEso.Click
        Dim Ut As UnitOfWorkSun = CType(ParentForm, bXtraForm).AplikaciaData.AktualnyUzivatel.Session
        Dim xClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = Ut.GetClassInfo(My.Application.Info.AssemblyName, "ObneDor.EcoSun.Data.tUloha")
        Dim xTyp As Type = xClassInfo.ClassType

        ' Define file association
        Dim fileassociation As New FileAssociation
        fileassociation.Extension = "eso"
        fileassociation.ContentType = "EcoSun.Net"
        fileassociation.FullName = ml_string(2400, "ObneDor.EcoSun aplikačný objekt")
        fileassociation.ProperName = "eso"
        Dim thisProc As System.Diagnostics.Process = Process.GetCurrentProcess
        Dim AppName = thisProc.MainModule.FileName
        ' Opening a.eso runs the command <path> -oESO"a.eso", with no space between the switch and
        ' the quoted file.
        fileassociation.AddCommand("open", $"{AppName} {"-oESO"}""%1""")
        fileassociation.Create()
        Info.Oznam(My.Resources.NastaveniaparGlobalneTypSuboruESOBolZaregistrovanyPreAplikaciu, $"{AppName}")
    End Sub

    Private Sub BCheckEditAutoStart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckEditAutoStart.CheckedChanged
        If BCheckEditAutoStart.Checked Then
            ' Turning autostart on also turns on minimize-to-tray and disables that box. Turning
            ' it off only re-enables the box.
            BCheckEditMinimizeDoSysTray.Checked = BCheckEditAutoStart.Checked
            BCheckEditMinimizeDoSysTray.Focus()
        End If
        BCheckEditMinimizeDoSysTray.Enabled = Not BCheckEditAutoStart.Checked
    End Sub

    ''' <summary>
    ''' RC4 keyed by the computer name, so a stored value only decrypts on a machine with the same
    ''' name. Encryption appends "_PASS" before RC4. Decryption cuts the last five characters
    ''' whenever the marker appears anywhere in the result. Example: "abc" is stored as
    ''' rc4("abc_PASS") and read back as "abc_PASS", then "abc". With a different key the output
    ''' usually lacks the marker and is returned as is.
    ''' </summary>
    Private Shared Function CryptUserPass(ByVal p1 As String, ByVal Zacryptuj As Boolean) As String
        Dim Mn As String = My.Computer.Name
        If String.IsNullOrEmpty(Mn) Then Mn = STR_No_pass
        Dim lim As String = "_PASS"
        If Zacryptuj Then p1 &= lim
        CryptUserPass = Systemove.rc4(p1, Mn)
        If Not Zacryptuj Then
            If CryptUserPass.Contains(lim) Then
                CryptUserPass = CryptUserPass.Substring(0, CryptUserPass.Length - lim.Length)
            End If
        End If
    End Function

    Private Sub AktualizujBlokovane()
        ' The logged-in user count is computed only in the standard parameters window. Other
        ' window modes show an empty link.
        If CType(ParentForm, ParametreBase).RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkPocetPrihlasenych.Text = String.Format(My.Resources.NastaveniaparGlobalnePocetPrihlasenychPouzivatelov0, ZamokData.KolkoUzivatelovZije(ParentFormEcoSun.AplikaciaDataEcoSun, Nothing))
        Else
            BLinkPocetPrihlasenych.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Clicking the link recomputes the count, because it is not refreshed automatically.
    ''' </summary>
    Private Sub BLinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkPocetPrihlasenych.LinkClicked
        AktualizujBlokovane()
    End Sub

    Private Sub BCheckEditPokrocileNastroje_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckEditPokrocileNastroje.CheckedChanged
        ' The owner of the parameters form is taken as the MDI main form. Both bar items are
        ' passed as Nothing, so only the visibility flag carries information.
        Dim MainForm As bMDIMain = ParentForm.Owner
        Dim LinkKos As BarButtonItem = Nothing, LinkZalohovanie As BarButtonItem = Nothing
        MainForm.SetBarVisibility(LinkKos, LinkZalohovanie, BCheckEditPokrocileNastroje.Checked)
    End Sub

    Private Sub BSimpleButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton1.Click

        ' Acts immediately on the registry, independent of the check box and of saving.
        If Info.Yn(My.Resources.NastaveniaparGlobalneAktivovatAutomatickePrihlasenieDoProgramu) Then
            AutoStartProgramu(True)
        Else
            AutoStartProgramu(False)
        End If
    End Sub

    Private Sub BSimpleButtonVypisParametrov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonVypisParametrov.Click
        SpustacieParametreFw.DajParamVypis(CType(ParentForm, bXtraForm).AplikaciaData.AktualnyUzivatel.JazykUIe)
        Dim II As String = SpustacieParametreFw.InfoParam
        Info.Oznam(SpustacieParametreFw.InfoParam)
    End Sub

    Private Sub BSimpleButtonArchivovatAuditlog_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonArchivovatAuditlog.Click
        Dim MainForm As frmMDIEcoSunMain = ADE.odkazAplikaciaWin?.MainForm
        ' Toggles the archiving. A running background worker only receives a cancellation request.
        ' Otherwise archiving runs synchronously right here.
        If MainForm IsNot Nothing AndAlso MainForm.BackgroundWorkerArchivaciaAuditlog.IsBusy Then
            MainForm.BackgroundWorkerArchivaciaAuditlog.CancelAsync()
            BSimpleButtonArchivovatAuditlog.Text = My.Resources.NastaveniaparGlobalneArchivovatTeraz
        Else
            ' The spin value is subtracted in days from now, e.g. 30 gives the moment 30 days ago
            ' as the cutoff.
            Dim datum As Date = Date.Now.AddDays(-BSpinEditDniArchivacie.Value)
            Dim archivaciaAuditLog As New ArchivaciaAuditLog(ADE, datum)
            AddHandler archivaciaAuditLog.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            archivaciaAuditLog.Archivuj(Nothing)
            ' The handler is detached so the archiving object does not keep the progress handler
            ' attached after this run.
            RemoveHandler archivaciaAuditLog.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            ' Errors are reported through ChybovaSprava instead of being raised, so they must be
            ' checked here.
            If archivaciaAuditLog.ChybovaSprava.IsNotEmpty Then
                Info.Zakaz(archivaciaAuditLog.ChybovaSprava)
            End If
        End If
    End Sub
End Class
