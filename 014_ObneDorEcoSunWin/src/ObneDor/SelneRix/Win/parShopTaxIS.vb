' Provides the settings page for the shop computer's TaxIS fiscal device connection, with every
' editor data-bound to a property of NastaveniaShopPocitac when the page loads. Load also fills
' the lookup lists for the QR payment options and wires the link clicks. Changing the device type
' enables either the COM port items or the REST server and RAS items, and NastavEnabledRasBtns
' then decides whether the RAS buttons may act on this machine. The RAS buttons install, start,
' stop and probe a server executable under TaxISRasDir, and JeRasZapnuty is their shared process
' check. The formNacitany flag, set at the end of Load, keeps NastavEnabledRasBtns idle while the
' bindings are still being created.
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class parShopTaxIS
    Inherits _parSelneRix


    ''' <summary>
    ''' Full path of the RAS server executable, rebuilt on each read so that a changed TaxISRasDir
    ''' takes effect at once. The file check, the start, and the process lookup and kill all use
    ''' this path.
    ''' </summary>
    Private ReadOnly Property constTaxisRasPathExe As String
        Get
            Return IO.Path.Combine(NastaveniaShopPocitac.TaxISRasDir, "taxisrestsrv.exe")
        End Get
    End Property

    ''' <summary>
    ''' Path of the RAS server's web.config, kept in the same directory as the executable.
    ''' </summary>
    Private ReadOnly Property constTaxisRasPathConfig As String
        Get
            Return IO.Path.Combine(NastaveniaShopPocitac.TaxISRasDir, "web.config")
        End Get
    End Property

    ''' <summary>
    ''' The base class gets the parameter object first; no bindings are made here, they are all
    ''' created in the Load handler.
    ''' </summary>
    Sub New(lParamParSelneRix As ParamParSelneRix)
        MyBase.New(lParamParSelneRix)
        ' Toto volanie vyžaduje Návrhár systémov Windows Form.
        InitializeComponent()

        ' Pridajte všetok inicializačný kód po volaní InitializeComponent().
    End Sub


    ''' <summary>
    ''' A path of 100 characters or more triggers a warning and is replaced by a fixed default. The
    ''' method still returns True, so validation passes with the default in place rather than
    ''' blocking.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If NastaveniaShopPocitac.EFoxCesta.Length >= 100 Then
            Info.Vystraha(My.Resources.NastaveniaparShopEfoxHDDCestaMozeBytMaximalneNa100Znakov)
            NastaveniaShopPocitac.EFoxCesta = "C:\Fiscal\EFox"
        End If

        Return True
    End Function

    ''' <summary>
    ''' Delegate type that lets the chosen folder path be posted through BeginInvoke instead of
    ''' being applied inside the dialog handler.
    ''' </summary>
    Private Delegate Sub InvokeDelegateCesta(path As String)
    ''' <summary>
    ''' Writes the path into the button edit, then EndCurrentEdit commits the pending edit, so
    ''' TaxISCesta gets the new value without waiting for the editor to lose focus.
    ''' </summary>
    Private Sub AktualizujFormularCesta(Cesta As String)
        bButtonEditCesta.Text = Cesta
        BindingContext(NastaveniaShopPocitac).EndCurrentEdit()
    End Sub

    Private Sub parShopTaxIS_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The type combo is filled from the eTypTaxIS enum and bound to TaxISTyp; its
        ' SelectedIndexChanged handler below drives which layout groups are enabled.
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditTyp, GetType(FiscalSelneRix.eTypTaxIS), NameOf(NastaveniaShopPocitac.TaxISTyp), NastaveniaShopPocitac, False)

        ' Each binding links EditValue to the property named through NameOf, so renaming a
        ' property breaks the build instead of the binding; True turns on formatting so values are
        ' converted between editor and property types.
        BCheckEditDetailneLogovanie.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISDetailneLogovanie), True))
        bButtonEditCesta.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISCesta), True))
        BTextEditStandardLog.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISStandardLogFullPath), True))
        BSpinEditPortCOM.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISPortCOM), True))
        BSpinEditLCDPortCOM.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISLCDPortCOM), True))
        BTextEditDKP.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISDKP), True))
        BTextEditHeslo.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISHeslo), True))
        BSpinEditTimeOut.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISTimeOut), True))
        BCheckEditVypnutVarovanieInet.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISVypnutVarovanieInet), True))
        BTextEditRestServer.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISRestServer), True))
        BSpinEditRestPort.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISRestPort), True))
        BCheckEditZapnutPlatbyQrKod.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISKverkomZapnut), True))
        BTextEditKverkomIban.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISKverkomIBAN), True))
        BTextEditKverkomNazovUctu.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISKverkomNazovUctu), True))
        BSpinEditKverkomTimeout.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISKverkomTimeoutSekundy), True))
        BTextEditKverkomLog.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISKverkomLogFullPath), True))

        ' Shared setup for the three enum-like lookups: the list holds anonymous objects with
        ' Value and DisplayName, only DisplayName is shown as a column, and the selected Value is
        ' written into the bound setting.
        Dim bindLookupEnum = Sub(prvok As bLookUpEdit, dataMember As String, dataSource As List(Of Object))
                                 prvok.Properties.DataSource = dataSource
                                 prvok.Properties.DisplayMember = "DisplayName"
                                 prvok.Properties.ValueMember = "Value"
                                 prvok.Properties.Columns.Clear()
                                 prvok.Properties.Columns.Add(New LookUpColumnInfo("DisplayName", "Hodnota"))

                                 prvok.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, dataMember, True))
                             End Sub

        ' Display names here are generated from the enum member names by VytvorEnumDataSource
        ' rather than taken from resources.
        bindLookupEnum(BLookUpEditKverkomTypOverenia, NameOf(NastaveniaShopPocitac.TaxISKverkomTypOverenia), VytvorEnumDataSource(Of TaxisDrvAPI.ETypOvereniaPlatby)())

        ' The output choices are listed by hand so that each value gets a localized resource text.
        bindLookupEnum(BLookUpEditKverkomVystup, NameOf(NastaveniaShopPocitac.TaxISKverkomVystup),
             New List(Of Object) From {
                 New With {.Value = TaxisDrvAPI.TlacVystup.Ziadny, .DisplayName = My.Resources.NastaveniaparShopTaxISZiadny},
                 New With {.Value = TaxisDrvAPI.TlacVystup.ZobrazitNaObrazovke, .DisplayName = My.Resources.NastaveniaparShopTaxISZobrazitNaObrazovke},
                 New With {.Value = TaxisDrvAPI.TlacVystup.Vytlacit, .DisplayName = My.Resources.NastaveniaparShopTaxISVytlacit},
                 New With {.Value = TaxisDrvAPI.TlacVystup.ZobrazitNaObrazovkeAAjVytlacit, .DisplayName = My.Resources.NastaveniaparShopTaxISZobrazitNaObrazovkeAAjVytlacit}
             })

        bindLookupEnum(BLookUpEditKverkomVerziaPlatby, NameOf(NastaveniaShopPocitac.TaxISKverkomVerziaPlatby),
             New List(Of Object) From {
                 New With {.Value = TaxisDrvAPI.EPayme.PayMe1as1p3, .DisplayName = "PayMe 1.0/1.3"},
                 New With {.Value = TaxisDrvAPI.EPayme.PayMe2a0, .DisplayName = "PayMe 2.0"}
             })

        ' Payment type codes are bound as plain single-letter strings; the setting stores the
        ' letter itself.
        Dim zoznamPreEnumTypuPlatieb = {"M", "E", "Q", "P"}.ToList()

        SpolFun.BindXpoLookupList(BLookUpEditKverkomTypPlatby, zoznamPreEnumTypuPlatieb, NameOf(NastaveniaShopPocitac.TaxISKverkomTypRespKontextPlatby), NastaveniaShopPocitac)
        BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku), True))
        BTextEditKverkomBankyVerzia1p3.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISKverkomBankyPrePayme1p3), True))
        BTextEditKverkomBankyVerzia2p0.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISKverkomBankyPrePayme2p0), True))
        BCheckEditKverkomOveritPrijatieAjPriUzatvoreni.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TaxISKverkomOveritPrijatiePlatbyAjPriUzatvarani), True))

        OznacGlobalnePrvky(BLayoutControlMain)

        ' Two items open external pages with the system's default handler; the third runs the
        ' routine that checks the QR payment settings and points to matching documentation.
        AddHandler SimpleLabelItemPayMeLink.Click, Sub() Process.Start("https://www.payme.sk/")
        AddHandler BEmptySpaceItemKverkomDocsLink.Click, Sub() Process.Start("https://www.vendor.example/dokumenty/SHOP%20QR%20platby/Platby%20QR%20k%C3%B3dom%20v%20module%20SHOP.pdf")
        AddHandler BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni.Click, Sub() KverkomSkontrolujNastaveniaAOdporucPostup()

        ' Set only after all bindings exist, so any NastavEnabledRasBtns call triggered earlier,
        ' for example by handlers firing while bindings are attached, returns at once.
        formNacitany = True

        ' First evaluation of the RAS buttons, now that the bound editors hold the saved values.
        NastavEnabledRasBtns()
    End Sub

    ''' <summary>
    ''' Builds a lookup source with one entry per enum member, its Value set to the member and its
    ''' DisplayName derived from the member name.
    ''' </summary>
    Private Function VytvorEnumDataSource(Of TEnum)() As List(Of Object)
        Dim enumHodnoty As IEnumerable(Of TEnum) = System.Enum.GetValues(GetType(TEnum)).Cast(Of TEnum)()
        ' The regex splits only where a lowercase letter is followed by an uppercase one, and the
        ' parts are joined with spaces and uppercased. For example, a member named QrKod gives
        ' "Qr","Kod", which becomes "QR KOD". Runs of capitals stay together, so ABCDef gives
        ' ABCDEF.
        Dim vytvorenySlovnik As List(Of Object) = enumHodnoty.Select(Function(hodnota As TEnum) New With {.Value = hodnota, .DisplayName = String.Join(" ", System.Text.RegularExpressions.Regex.Split(hodnota.ToString(), "(?<=[a-z])(?=[A-Z])")).ToUpper().Trim()}).Cast(Of Object)().ToList()
        Return vytvorenySlovnik
    End Function

    ''' <summary>
    ''' The folder dialog opens at the current path, and a confirmed choice is posted back through
    ''' BeginInvoke to AktualizujFormularCesta.
    ''' </summary>
    Private Sub bButtonEditCesta_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles bButtonEditCesta.ButtonClick
        Dim b As New FolderBrowserDialog
        b.RootFolder = Environment.SpecialFolder.MyComputer
        b.ShowNewFolderButton = True
        b.Description = My.Resources.NastaveniaparShopTaxISCestaPreTaxISAdresar
        b.SelectedPath = bButtonEditCesta.Text
        If b.ShowDialog = DialogResult.OK Then
            BeginInvoke(New InvokeDelegateCesta(AddressOf AktualizujFormularCesta), b.SelectedPath)
        End If
    End Sub

    ''' <summary>
    ''' Layout changes are batched between BeginUpdate and EndUpdate. Both optional groups are
    ''' disabled first and then only the one matching the type is enabled, so any other type leaves
    ''' both disabled.
    ''' </summary>
    Private Sub BImageComboBoxEditTyp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTyp.SelectedIndexChanged
        'upravy spravania sa formu
        BLayoutControlMain.BeginUpdate()

        ' COM port items apply to USB, and REST server and RAS control items apply to RAS.
        Dim posunRozmerPortCOM As LayoutControlItem() = {BLayoutControlItemPortCOM, EmptySpaceItemPortCOM}
        Dim posunRozmerLCDPortCOM As LayoutControlItem() = {BLayoutControlItemLCDPortCOM}
        Dim posunRozmerRestPortNaLokale As LayoutControlItem() = {BLayoutControlItemRestServer, BLayoutControlItemRestPort, layNainstalovatRas, layZapnutRas, layVypnutRas, layJeRasZapnuty}

        Dim vypniPrvkyAkoNeaktivne = Sub(prvky As LayoutControlItem(), enable As Boolean)
                                         For Each item As LayoutControlItem In prvky
                                             item.Enabled = enable
                                         Next
                                     End Sub

        vypniPrvkyAkoNeaktivne.Invoke(posunRozmerPortCOM, False)
        vypniPrvkyAkoNeaktivne.Invoke(posunRozmerRestPortNaLokale, False)

        Select Case NastaveniaShopPocitac.TaxISTyp
            ' Both the check box and the setting are cleared here so they agree immediately,
            ' before any binding write-back.
            Case FiscalSelneRix.eTypTaxIS.USB
                'patchneme to cez vypnutie qr kodu
                'pri vypadku taxisu by nemusel vyplnat teraz uz neplatny qr kod
                'toto taktiez odpoveda tomu ze sa bude neposielat
                If BCheckEditZapnutPlatbyQrKod.Checked Then
                    BCheckEditZapnutPlatbyQrKod.Checked = False
                    NastaveniaShopPocitac.TaxISKverkomZapnut = False
                End If


                vypniPrvkyAkoNeaktivne.Invoke(posunRozmerPortCOM, True)
            Case FiscalSelneRix.eTypTaxIS.RAS
                vypniPrvkyAkoNeaktivne.Invoke(posunRozmerRestPortNaLokale, True)
        End Select

        BLayoutControlMain.EndUpdate()

        ' The RAS buttons depend on TaxISTyp, so they are re-evaluated after every type change.
        NastavEnabledRasBtns()
    End Sub

#Region "zobrazenieHesiel"
    ''' <summary>
    ''' The message shows the stored password together with PocitacID.
    ''' </summary>
    Private Sub BSimpleButtonZobrazHesloDkp_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZobrazHesloDkp.Click
        Info.Oznam(String.Format(My.Resources.NastaveniaparShopTaxISHeslo0PC1, NastaveniaShopPocitac.TaxISHeslo, NastaveniaShopPocitac.PocitacID))
    End Sub
#End Region

#Region "btnEvent - RAS stuff"
    ''' <summary>
    ''' An existing executable is treated as already installed; the user may stop here or continue
    ''' to reinstall over it.
    ''' </summary>
    Private Sub btnNainstalovatRas_Click(sender As Object, e As EventArgs) Handles btnNainstalovatRas.Click
        If IO.File.Exists(constTaxisRasPathExe) Then
            If Not Info.Yn(My.Resources.NastaveniaparShopTaxISRASVyzeraZeUzJeNainstalovanyPokracovatAktualizovat) Then
                Return
            End If
        End If

        ' With the user's consent the installer is downloaded into the temp directory and run,
        ' under a wait cursor.
        If Info.Yn(My.Resources.NastaveniaparShopTaxISStiahnutAutomaticky) Then
            AplikaciaWin.WaitCursorStart()
            Dim setupFile As String = IO.Path.Combine(ADE.Cesty.Temp, "setup_kaso_taxis_ras.exe")
            Systemove.StiahniASpustiExe("https://www.vendor.example/download/setup_kaso_taxis_ras.exe", setupFile, ProcessWindowStyle.Normal, False, False)
            AplikaciaWin.WaitCursorEnd()
            Return
        End If

        ' If the user declines the automatic download, a text window with download instructions is
        ' shown instead; vbCrLf is passed as the format argument to break lines.
        Info.ZobrazitText("Kaso TaxIS REST API server", String.Format(My.Resources.NastaveniaparShopTaxISLinkNaStiahnutie0HttpsSelnerixSkSoftwareDownAspxRefTaxisRasXml, vbCrLf), True, False)

    End Sub

    ''' <summary>
    ''' Checks run in order: the executable must exist, then the server must not already be running,
    ''' and only then is it started. Either early exit sets the button image to show the outcome.
    ''' </summary>
    Private Sub btnZapnutRas_Click(sender As Object, e As EventArgs) Handles btnZapnutRas.Click
        Dim path As String = constTaxisRasPathExe
        If Not IO.File.Exists(path) Then
            Info.Zakaz(My.Resources.NastaveniaparShopTaxISNenasielSaNainstalovanyRASAleboNieJeNaStandardnejCeste)
            btnZapnutRas.SetImageDeny()
            Return
        End If

        If JeRasZapnuty() Then
            Info.Vystraha(My.Resources.NastaveniaparShopTaxISRASServerJeUzSpusteny)
            btnZapnutRas.SetImageGrant()
            Return
        End If

        AplikaciaWin.WaitCursorStart()
        ' The fixed 7.5-second sleep keeps the wait cursor up while the server starts; the granted
        ' image afterwards is set without a fresh process check.
        Systemove.Spust(path, ProcessWindowStyle.Normal, False, False)
        Threading.Thread.Sleep(7500)
        AplikaciaWin.WaitCursorEnd()

        btnZapnutRas.SetImageGrant()
    End Sub

    ''' <summary>
    ''' Refuses to stop a server that is not running. Otherwise the process is ended by executable
    ''' path, and ZhodProces's Boolean result chooses the granted or denied image.
    ''' </summary>
    Private Sub btnVypnutRas_Click(sender As Object, e As EventArgs) Handles btnVypnutRas.Click
        If Not JeRasZapnuty() Then
            Info.Vystraha(My.Resources.NastaveniaparShopTaxISRASServerNieJeSpusteny)
            btnVypnutRas.SetImageGrant()
            Return
        End If

        AplikaciaWin.WaitCursorStart()
        Dim vysledokTask As Boolean = Systemove.ZhodProces(constTaxisRasPathExe, True)
        Threading.Thread.Sleep(1000)
        AplikaciaWin.WaitCursorEnd()

        If vysledokTask Then
            btnVypnutRas.SetImageGrant()
            Return
        End If

        btnVypnutRas.SetImageDeny()
    End Sub

    ''' <summary>
    ''' Probe button that reports the JeRasZapnuty result through its own image only.
    ''' </summary>
    Private Sub btnJeRasZapnuty_Click(sender As Object, e As EventArgs) Handles btnJeRasZapnuty.Click
        If JeRasZapnuty() Then
            btnJeRasZapnuty.SetImageGrant()
            Return
        End If

        btnJeRasZapnuty.SetImageDeny()
    End Sub

    ''' <summary>
    ''' The server counts as running when a process matching the executable name or full path is
    ''' found.
    ''' </summary>
    Private Function JeRasZapnuty() As Boolean
        Dim processRas As Process
        processRas = Systemove.GetProcessByExeNameOrExeFullPath(constTaxisRasPathExe)

        If processRas IsNot Nothing Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Restarts by reusing the stop and start handlers through PerformClick, so their checks and
    ''' images apply; the stop step runs only when the server is running, and each step shows its
    ''' own wait text.
    ''' </summary>
    Private Sub RestartRAS()
        If JeRasZapnuty() Then
            AplikaciaWin.WaitKolieskoAKratkyTextStart(My.Resources.NastaveniaparShopTaxISRestartujemRAS, My.Resources.NastaveniaparShopTaxISVypinamRAS, FindForm)
            btnVypnutRas.PerformClick()
            AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If

        AplikaciaWin.WaitKolieskoAKratkyTextStart(My.Resources.NastaveniaparShopTaxISRestartujemRAS, My.Resources.NastaveniaparShopTaxISZapinamRAS, FindForm)
        btnZapnutRas.PerformClick()
        AplikaciaWin.WaitKolieskoAKratkyTextEnd()
    End Sub

    ''' <summary>
    ''' The RAS buttons are enabled only outside a remote desktop session, with type RAS and a
    ''' server text of localhost, empty, or this machine's IPv4. The comparison lowercases the text,
    ''' so "LocalHost" matches, while an address of another machine disables all five buttons.
    ''' </summary>
    Private Sub NastavEnabledRasBtns()
        If Not formNacitany Then
            Return
        End If

        Dim jeRasInstalovanieEnabledRespJeRasNaLokale As Boolean = False


        If Not Systemove.JeRdp() Then
            If NastaveniaShopPocitac.TaxISTyp = FiscalSelneRix.eTypTaxIS.RAS Then
                If New List(Of String) From {"localhost", "", Systemove.DajMojuIPv4()}.Contains(BTextEditRestServer.EditValue.ToString.ToLower()) Then
                    jeRasInstalovanieEnabledRespJeRasNaLokale = True
                End If
            End If
        End If

        Me.btnNainstalovatRas.Enabled = jeRasInstalovanieEnabledRespJeRasNaLokale
        Me.btnZapnutRas.Enabled = jeRasInstalovanieEnabledRespJeRasNaLokale
        Me.btnVypnutRas.Enabled = jeRasInstalovanieEnabledRespJeRasNaLokale
        Me.btnJeRasZapnuty.Enabled = jeRasInstalovanieEnabledRespJeRasNaLokale
        Me.btnVlozitNastaveniaDoRasConfigu.Enabled = jeRasInstalovanieEnabledRespJeRasNaLokale

        ' Keeps the result in the form field as well, so other code can read it without
        ' recomputing.
        Me.jeRasInstalovanieEnabledRespJeRasNaLokale = jeRasInstalovanieEnabledRespJeRasNaLokale

    End Sub

    ''' <summary>
    ''' Typing a different server address can switch the RAS buttons on or off, so they are
    ''' re-evaluated on every edit.
    ''' </summary>
    Private Sub BTextEditRestServer_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditRestServer.EditValueChanged
        NastavEnabledRasBtns()
    End Sub

#End Region

End Class
End Namespace
