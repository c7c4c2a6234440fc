' Validates the Kverkom settings behind the QR-code payment switch on the TaxIS settings panel,
' writes TaxIS and Kverkom keys into the RAS configuration file and runs test and setup actions on
' the fiscal device. Any edit to a Kverkom control goes through one validation handler, which
' switches payments off on the first missing value. When every check passes and RAS is local, it
' offers to trigger the configuration-writing button. That button rewrites the appSettings keys in
' memory, saves the file once and restarts RAS. The device buttons share one pattern: optional
' wait indicator, Fiscal(False).Start, then one device call.
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports TaxisDrvAPI

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class parShopTaxIS
  Inherits _parSelneRix



  ''' <summary>
  ''' Handles every Kverkom control, including the on/off checkbox itself. Checks run in a fixed
  ''' order, and only the first failing one is reported, because each failure exits.
  ''' </summary>
  Private Sub KverkomPrvky_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZapnutPlatbyQrKod.CheckedChanged, BSpinEditKverkomTimeout.EditValueChanged, BTextEditKverkomNazovUctu.EditValueChanged, BTextEditKverkomIban.EditValueChanged, BLookUpEditKverkomTypOverenia.EditValueChanged, BTextEditKverkomLog.EditValueChanged, BLookUpEditKverkomVystup.EditValueChanged, BLookUpEditKverkomVerziaPlatby.EditValueChanged, BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.CheckedChanged, BTextEditKverkomBankyVerzia2p0.EditValueChanged, BTextEditKverkomBankyVerzia1p3.EditValueChanged, BCheckEditDetailneLogovanie.CheckedChanged, BCheckEditKverkomOveritPrijatieAjPriUzatvoreni.CheckedChanged, BLookUpEditKverkomTypPlatby.EditValueChanged

    ' Ignores events raised while the form is still filling its controls.
    If formNacitany = False Then
      Exit Sub
    End If

    ' Set by reset below. Unchecking BCheckEditZapnutPlatbyQrKod raises CheckedChanged, which
    ' calls this same handler, and this guard stops that nested call.
    If _manualnaZmenaZapnutPlatbyQrKod Then
      Exit Sub
    End If

    ' With payments off in both the checkbox and the settings, there is nothing to validate.
    If BCheckEditZapnutPlatbyQrKod.Checked = False AndAlso NastaveniaShopPocitac.TaxISKverkomZapnut = False Then
      Exit Sub
    End If

    ' Sets the guard flag before changing Checked and clears it afterwards, so the checkbox and
    ' NastaveniaShopPocitac.TaxISKverkomZapnut end up False together, and then shows the reason.
    Dim reset = Sub(dovod As String)
                  _manualnaZmenaZapnutPlatbyQrKod = True
                  BCheckEditZapnutPlatbyQrKod.Checked = False
                  NastaveniaShopPocitac.TaxISKverkomZapnut = False
                  _manualnaZmenaZapnutPlatbyQrKod = False

                  Info.Zakaz(dovod)
                End Sub

    ' Only a RAS connection type is accepted; any other TaxISTyp turns payments off.
    If NastaveniaShopPocitac.TaxISTyp <> FiscalSelneRix.eTypTaxIS.RAS Then
      reset(My.Resources.NastaveniaparShopTaxISPlatbyQRKodomJeMoznePouzivatIbaPriTypePripojeniaRAS)
      Exit Sub
    End If

    If NastaveniaShopPocitac.TaxISKverkomIBAN.IsEmpty() Then
      reset(My.Resources.NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitIBAN)
      Exit Sub
    End If

    If NastaveniaShopPocitac.TaxISKverkomNazovUctu.IsEmpty() Then
      reset(My.Resources.NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitNazovUctu)
      Exit Sub
    End If

    ' A timeout of 0 seconds counts as not filled in.
    If NastaveniaShopPocitac.TaxISKverkomTimeoutSekundy = 0 Then
      reset(My.Resources.NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitTimeout)
      Exit Sub
    End If

    ' Both the stored setting and the editor value must be set; either one being empty fails the
    ' check.
    If IsDBNull(NastaveniaShopPocitac.TaxISKverkomTypOverenia) OrElse Me.BLookUpEditKverkomTypOverenia.EditValue Is Nothing Then
      reset(My.Resources.NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitTypOverenia)
      Exit Sub
    End If

    ' Fails when the stored output is DBNull, when the editor has no value, or when the chosen
    ' output is TlacVystup.Ziadny.
    If (IsDBNull(NastaveniaShopPocitac.TaxISKverkomVystup) = False AndAlso Me.BLookUpEditKverkomVystup.EditValue Is Nothing = False) = False OrElse NastaveniaShopPocitac.TaxISKverkomVystup = TlacVystup.Ziadny Then
      reset(My.Resources.NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneZvolitVystup)
      Exit Sub
    End If

    If IsDBNull(NastaveniaShopPocitac.TaxISKverkomVerziaPlatby) OrElse Me.BLookUpEditKverkomVerziaPlatby.EditValue Is Nothing Then
      reset(My.Resources.NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitVerziuPlatby)
      Exit Sub
    End If

    If NastaveniaShopPocitac.TaxISKverkomLogFullPath.IsEmpty() Then
      reset(My.Resources.NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitCestuANazovLogSuboru)
      Exit Sub
    End If

    If NastaveniaShopPocitac.TaxISKverkomTypRespKontextPlatby.IsEmpty() Then
      reset(My.Resources.NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneZvolitTypPlatby)
      Exit Sub
    End If

    ' Reached only after every check passes. PerformClick runs
    ' btnVlozNastaveniaDoRasConfigu_Click, so the config write uses the settings just validated.
    If jeRasInstalovanieEnabledRespJeRasNaLokale Then
      If Info.Yn(My.Resources.NastaveniaparShopTaxISZapisatAktualneNataveniaDoKonfiguracnehoSuboru) Then
        btnVlozitNastaveniaDoRasConfigu.PerformClick()
      End If
    End If
  End Sub

  ''' <summary>
  ''' Builds the new file content in celyObsahWebConfig and writes it once at the end. An exception
  ''' from any parameter therefore leaves the file on disk unchanged.
  ''' </summary>
  Private Sub btnVlozNastaveniaDoRasConfigu_Click(sender As Object, e As EventArgs) Handles btnVlozitNastaveniaDoRasConfigu.Click
    Try
      ' Without the file, the button gets the deny image and nothing is written.
      If IO.File.Exists(constTaxisRasPathConfig) = False Then
        btnVlozitNastaveniaDoRasConfigu.SetImageDeny()
        Info.Zakaz(My.Resources.NastaveniaparShopTaxISKonfiguracnySuborWebConfigSaPriRASNenasielUistiteSaZeRASJeNainstalovany)
        Exit Sub
      End If

      ' Keeps the encoding the reader reports, so that WriteAllText below saves with the same
      ' encoding.
      Dim fileEncoding As Text.Encoding = Nothing
      Using sr As IO.StreamReader = New IO.StreamReader(constTaxisRasPathConfig, True)
        fileEncoding = sr.CurrentEncoding
        sr.Close()
      End Using

      ' ReadAllLines drops line endings, so joining with vbCrLf gives the rewritten file CRLF
      ' endings. The original lines are kept for the appSettings search.
      Dim webConfigObsah As String() = IO.File.ReadAllLines(constTaxisRasPathConfig)
      Dim celyObsahWebConfig As String = String.Join(vbCrLf, webConfigObsah)

      ' Takes one complete <add key=... value=.../> element and either replaces the existing
      ' element with the same key or inserts it as a new line.
      Dim vlozParameterDoWebConfig = Sub(hodnota As String)
                                       ' For example, <add key="DKP" value="123"/> yields the key
                                       ' DKP. A parameter without a key attribute throws.
                                       Dim kluc As String = System.Text.RegularExpressions.Regex.Match(hodnota, "key=""(?<nazovKluca>[^""]+)""").Groups("nazovKluca").Value

                                       If kluc.IsEmpty Then
                                         Throw New ArgumentException(My.Resources.NastaveniaparShopTaxISNepodariloSaZistitNazovKlucaZParametra & hodnota)
                                       End If

                                       ' The check is a plain substring test on the key name,
                                       ' after which the regex replaces the whole element whose
                                       ' key attribute matches exactly.
                                       If celyObsahWebConfig.Contains(kluc) Then
                                         ' Doubling $ stops Regex.Replace from reading $ in a
                                         ' value as a group substitution.
                                         celyObsahWebConfig = System.Text.RegularExpressions.Regex.Replace(celyObsahWebConfig, "<add key=""" & System.Text.RegularExpressions.Regex.Escape(kluc) & """ value="".*""/>", hodnota.Replace("$", "$$"))
                                       Else
                                         ' Inserts the element on a new line with four-space
                                         ' indent, directly after the first original line
                                         ' containing <appSettings>.
                                         Dim pridany As Boolean = False
                                         For Each vet As String In webConfigObsah
                                           If vet.Contains("<appSettings>") Then
                                             pridany = True
                                             celyObsahWebConfig = celyObsahWebConfig.Replace(vet, vet & vbCrLf & "    " & hodnota)
                                             Exit For
                                           End If
                                         Next

                                         ' If no such line exists, the key cannot be added and the
                                         ' prefixed exception leaves this lambda.
                                         If pridany = False Then
                                           btnVlozitNastaveniaDoRasConfigu.SetImageDeny()
                                           Dim zakazChyba As String = My.Resources.NastaveniaparShopTaxISNerozpoznanaStrukturaKonfiguracnehoSuboruNepodariloSaDonVlozitParameter & kluc & " - " & hodnota
                                           Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & zakazChyba)
                                         End If
                                       End If
                                     End Sub

      ' DIC, DKP and Heslo are written only when filled in; otherwise any existing entries in the
      ' file keep their values.
      If NastaveniaGlobal.VlastnaOrganizacia.DIC.IsNotEmpty() Then
        vlozParameterDoWebConfig($"<add key=""DIC"" value=""{NastaveniaGlobal.VlastnaOrganizacia.DIC}""/>")
      End If

      If NastaveniaShopPocitac.TaxISDKP.IsNotEmpty() Then
        vlozParameterDoWebConfig($"<add key=""DKP"" value=""{NastaveniaShopPocitac.TaxISDKP}""/>")
      End If

      If NastaveniaShopPocitac.TaxISHeslo.IsNotEmpty() Then
        vlozParameterDoWebConfig($"<add key=""Heslo"" value=""{NastaveniaShopPocitac.TaxISHeslo}""/>")
      End If

      vlozParameterDoWebConfig($"<add key=""TraceFile"" value=""{NastaveniaShopPocitac.TaxISStandardLogFullPath}""/>")

      ' TraceLevel becomes 3 with detailed logging on and 2 with it off.
      vlozParameterDoWebConfig($"<add key=""TraceLevel"" value=""{If(NastaveniaShopPocitac.TaxISDetailneLogovanie, 3, 2)}""/>")

      ' The Boolean is interpolated as its text, True or False.
      vlozParameterDoWebConfig($"<add key=""EnableKverkom"" value=""{NastaveniaShopPocitac.TaxISKverkomZapnut}""/>")
      ' Converts seconds to milliseconds: 30 becomes 30000.
      vlozParameterDoWebConfig($"<add key=""KverkomTimeout"" value=""{NastaveniaShopPocitac.TaxISKverkomTimeoutSekundy * 1000}""/>")
      ' Stores the numeric value of the verification type, not its name.
      vlozParameterDoWebConfig($"<add key=""KverkomTypOverenia"" value=""{CInt(NastaveniaShopPocitac.TaxISKverkomTypOverenia)}""/>")
      vlozParameterDoWebConfig($"<add key=""KverkomLog"" value=""{NastaveniaShopPocitac.TaxISKverkomLogFullPath}""/>")

      ' Runs only after every parameter was placed successfully.
      IO.File.WriteAllText(constTaxisRasPathConfig, celyObsahWebConfig, fileEncoding)

      btnVlozitNastaveniaDoRasConfigu.SetImageGrant()

      ' RAS is restarted after the write, so the service reads the new file.
      RestartRAS()

      Info.Oznam(My.Resources.NastaveniaparShopTaxISZmeneneNastaveniaKasyVypniteAZapniteTabulkuBlockovPredajCezPokladnu)
    Catch ex As UnauthorizedAccessException
      ' Only an access exception whose message contains both phrases is rewrapped with the folder
      ' name and the prefix that hides the stack trace. Any other access exception is rethrown by
      ' the bare Throw with its stack intact.
      If ex.Message.Contains("Access to the path ") AndAlso
        ex.Message.Contains("is denied") Then
        Dim tatoKontrolaNeplati As String = String.Format(My.Resources.NastaveniaparShopTaxISVaseWindowsOpravneniaNedovolujuEcosunuZapisovatDoRASPriecninka0UpravteOpravneniaVZalozkeZabezpecenie1,
                                                          NastaveniaShopPocitac.TaxISRasDir, ex.Message)

        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & tatoKontrolaNeplati, ex)
      Else
        Throw
      End If
    End Try
  End Sub

  ''' <summary>
  ''' Opens one of five scenario documents. The choice depends on TaxISTyp, then on
  ''' Systemove.JeRdp(), and for RAS without JeRdp on whether RAS is local. Any other TaxISTyp opens
  ''' nothing.
  ''' </summary>
  Private Sub KverkomSkontrolujNastaveniaAOdporucPostup()
    Select Case NastaveniaShopPocitac.TaxISTyp
      Case FiscalSelneRix.eTypTaxIS.USB
        If Systemove.JeRdp() Then
          '1
          Process.Start("https://docs.example/dokumenty/SHOP%20QR%20platby/Scen%C3%A1r%201.pdf")
        Else
          '2
          Process.Start("https://docs.example/dokumenty/SHOP%20QR%20platby/Scen%C3%A1r%202.pdf")
        End If

      Case FiscalSelneRix.eTypTaxIS.RAS
        If Systemove.JeRdp() Then
          '3
          Process.Start("https://docs.example/dokumenty/SHOP%20QR%20platby/Scen%C3%A1r%203.pdf")
        Else
          If jeRasInstalovanieEnabledRespJeRasNaLokale Then
            '4
            Process.Start("https://docs.example/dokumenty/SHOP%20QR%20platby/Scen%C3%A1r%204.pdf")
          Else
            '5
            Process.Start("https://docs.example/dokumenty/SHOP%20QR%20platby/Scen%C3%A1r%205.pdf")
          End If
        End If
    End Select
  End Sub

  ''' <summary>
  ''' Only starts the fiscal device and shows the result as the grant or deny image on the button.
  ''' </summary>
  Private Sub BSimpleButtonTest_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTest.Click
    Dim zakazChyba As String = String.Empty

    ' The wait indicator is shown only when the fiscal object asks for it, and the same check
    ' decides whether to close it after Start.
    If ADE.SpolocneAppDataSelneRix.Fiscal(False).DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
      AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalSelneRix.ZobrazovaneWaitATextNadpisStart, FiscalSelneRix.ZobrazovaneWaitATextTextStart, Me.FindForm())
    End If

    ' zakazChyba holds the text shown to the user when Start returns False.
    Dim jeOkStart As Boolean = ADE.SpolocneAppDataSelneRix.Fiscal(False).Start(ADE, True, zakazChyba)

    If ADE.SpolocneAppDataSelneRix.Fiscal(False).DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
      AplikaciaWin.WaitKolieskoAKratkyTextEnd()
    End If

    If jeOkStart Then
      BSimpleButtonTest.Image = My.Resources.Action_Grant
    Else
      BSimpleButtonTest.Image = My.Resources.Action_Deny
      Info.Vystraha(zakazChyba)
    End If
  End Sub

  ''' <summary>
  ''' The button shows the animated wait image while the work runs and the grant or deny image when
  ''' it finishes.
  ''' </summary>
  Private Sub BSimpleButtonOdoslatVsetky_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdoslatVsetky.Click
    Dim zakazChyba As String = String.Empty

    Me.BSimpleButtonOdoslatVsetky.ImageOptions.Image = My.Resources.AnimovanyWait

    If ADE.SpolocneAppDataSelneRix.Fiscal(False).DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
      AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalSelneRix.ZobrazovaneWaitATextNadpisStart, FiscalSelneRix.ZobrazovaneWaitATextTextStart, Me.FindForm())
    End If

    Dim jeOkStart As Boolean = ADE.SpolocneAppDataSelneRix.Fiscal(False).Start(ADE, True, zakazChyba)

    If ADE.SpolocneAppDataSelneRix.Fiscal(False).DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
      AplikaciaWin.WaitKolieskoAKratkyTextEnd()
    End If

    ' jeOk stays False when Start fails, so a failed start also ends with the deny image.
    Dim jeOk As Boolean

    If jeOkStart Then
      jeOk = ADE.SpolocneAppDataSelneRix.Fiscal(False).OdosliVsetky()
    Else
      Info.Vystraha(zakazChyba)
    End If

    If jeOk Then
      BSimpleButtonOdoslatVsetky.Image = My.Resources.Action_Grant
    Else
      BSimpleButtonOdoslatVsetky.Image = My.Resources.Action_Deny
    End If
  End Sub

  ''' <summary>
  ''' Asks for a communication speed, offering 38400 as the default, then starts the device and
  ''' passes the speed to NastavitTlaciaren.
  ''' </summary>
  Private Sub BSimpleButtonNastavenieTlaciarne_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNastavenieTlaciarne.Click
    Dim zakazChyba As String = String.Empty

    Dim vstupProcent As New XtraInputBoxArgs
    vstupProcent.Caption = My.Resources.NastaveniaparShopTaxISNastavenieRychlostiKomunikacieSTlaciarnou
    vstupProcent.Prompt = My.Resources.NastaveniaparShopTaxISNapr192003840057600115200
    vstupProcent.DefaultResponse = 38400
    vstupProcent.Editor = New bCalcEdit
    Dim odpoved As Object = DevExpress.XtraEditors.XtraInputBox.Show(vstupProcent)
    ' Convert.ToInt32 turns Nothing into 0, so an empty answer, like an explicit 0, ends the
    ' handler before the device is contacted.
    Dim nastavRychlost As Integer = System.Convert.ToInt32(odpoved)

    If nastavRychlost = 0 Then
      Exit Sub
    End If

    Me.BSimpleButtonNastavenieTlaciarne.ImageOptions.Image = My.Resources.AnimovanyWait

    If ADE.SpolocneAppDataSelneRix.Fiscal(False).DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
      AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalSelneRix.ZobrazovaneWaitATextNadpisStart, FiscalSelneRix.ZobrazovaneWaitATextTextStart, Me.FindForm())
    End If

    Dim jeOkStart As Boolean = ADE.SpolocneAppDataSelneRix.Fiscal(False).Start(ADE, True, zakazChyba)

    If ADE.SpolocneAppDataSelneRix.Fiscal(False).DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
      AplikaciaWin.WaitKolieskoAKratkyTextEnd()
    End If

    Dim jeOk As Boolean

    If jeOkStart Then
      jeOk = ADE.SpolocneAppDataSelneRix.Fiscal(False).NastavitTlaciaren(nastavRychlost)
    Else
      Info.Vystraha(zakazChyba)
    End If

    If jeOk Then
      BSimpleButtonNastavenieTlaciarne.Image = My.Resources.Action_Grant
    Else
      BSimpleButtonNastavenieTlaciarne.Image = My.Resources.Action_Deny
    End If
  End Sub

  ''' <summary>
  ''' Header and footer handlers share the start sequence. They stop with a warning if Start fails
  ''' and otherwise make the call without checking or showing its result.
  ''' </summary>
  Private Sub BSimpleButtonTextHlavicka_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTextHlavicka.Click
    Dim zakazChyba As String = String.Empty

    If ADE.SpolocneAppDataSelneRix.Fiscal(False).DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
      AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalSelneRix.ZobrazovaneWaitATextNadpisStart, FiscalSelneRix.ZobrazovaneWaitATextTextStart, Me.FindForm())
    End If

    Dim jeOkStart As Boolean = ADE.SpolocneAppDataSelneRix.Fiscal(False).Start(ADE, True, zakazChyba)

    If ADE.SpolocneAppDataSelneRix.Fiscal(False).DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
      AplikaciaWin.WaitKolieskoAKratkyTextEnd()
    End If

    If jeOkStart = False Then
      Info.Vystraha(zakazChyba)
      Exit Sub
    End If

    ' Runs only after a successful Start.
    ADE.SpolocneAppDataSelneRix.Fiscal(False).NastavParagonTextHlavicka()
  End Sub

  Private Sub BSimpleButtonTextPaticka_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTextPaticka.Click
    Dim zakazChyba As String = String.Empty

    If ADE.SpolocneAppDataSelneRix.Fiscal(False).DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
      AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalSelneRix.ZobrazovaneWaitATextNadpisStart, FiscalSelneRix.ZobrazovaneWaitATextTextStart, Me.FindForm())
    End If

    Dim jeOkStart As Boolean = ADE.SpolocneAppDataSelneRix.Fiscal(False).Start(ADE, True, zakazChyba)

    If ADE.SpolocneAppDataSelneRix.Fiscal(False).DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
      AplikaciaWin.WaitKolieskoAKratkyTextEnd()
    End If

    If jeOkStart = False Then
      Info.Vystraha(zakazChyba)
      Exit Sub
    End If

    ' Same as the header handler, but sets the footer text.
    ADE.SpolocneAppDataSelneRix.Fiscal(False).NastavParagonTextPaticka()
  End Sub

End Class
End Namespace
