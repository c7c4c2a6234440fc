' Binds the telephone-exchange settings panel to two settings objects: shared values go to
' NastaveniaGlobal and per-user options go to NastaveniaUzivatel. It shows only the layout group
' that matches the eTypUstredne value chosen in BImageComboBoxEditUstredne. Load adds every
' binding first, then hooks the combo's change event and applies the group visibility once; later
' changes re-run the same visibility routine. The remaining handlers pick file and folder paths
' and run connection, log and SMS tests. Each test click creates a fresh DaktelaService or
' ImportYeastar with ADE and reports the outcome through the Info helpers or MsgBox.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Partial Public Class parCrmXapi
  Inherits _parEcoSun

  ''' <summary>
  ''' Matches the signature of AktualizujFormularCesta, so BeginInvoke can queue that method with
  ''' the chosen folder path as its single argument.
  ''' </summary>
  Public Delegate Sub InvokeDelegateCesta(ByVal Cesta As String)

  ''' <summary>
  ''' All bindings are added before NastavViditelnostTabovUstredne runs at the end, because that
  ''' routine reads the combo's EditValue, which the TypUstredne binding supplies.
  ''' </summary>
  Private Sub parCrmXapi_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    ' The final True enables formatting, so the editor's value is converted to and from the bound
    ' property's type.
    Me.BTextEditXapiServer.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmXapiServer.PropertyName, True))

    Me.BTextEditXapiPort.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmXapiPort.PropertyName, True))
    Me.BTextEditPrihlasovacieMeno.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmXapiUzivatel.PropertyName, True))
    Me.BTextEditPrihlasovacieHeslo.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmXapiHeslo.PropertyName, True))

    Me.BButtonEditHistoriaAdresar.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmXapiHistoriaCesta.PropertyName, True))
    Me.BCheckEditReverznyRezim.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmXapiReverznyRezim.PropertyName, True))
    Me.BCalcEditCisloPoslednehoImportu.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmXapiCisloPoslednehoImportu.PropertyName, True))
    ' These two bind by literal property name instead of the Fields metadata, so a renamed
    ' property is not caught at compile time.
    Me.BCheckEditLog.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "CrmXapiLog", True))
    Me.BButtonEditCestaVisualRecorder.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "CrmXapiVisualRecorderCesta", True))

    ' From here the options are per-user: they bind to NastaveniaUzivatel rather than
    ' NastaveniaGlobal.
    Me.BCheckEditPopupOkno.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.CrmXapiPopupOkno.PropertyName, True))
    Me.BCheckEditOknoPoZlozeni.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.CrmXapiOknoPoZlozeni.PropertyName, True))
    Me.BCheckEditZapisovatDoVykazu.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.CrmXapiVykazPracePoZlozeni.PropertyName, True))
    Me.BCheckEditSledovatZmeskaneHovory.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.CrmXapiSledovatZmeskaneHovory.PropertyName, True))
    Me.BCalcEditRefreshInterval.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.CrmXapiRefreshInterval.PropertyName, True))
    ' OznacGlobalnePrvky is applied to BLayoutControl1 here and again after the remaining bindings
    ' further down.
    OznacGlobalnePrvky(BLayoutControl1)

    Me.BTextEditDaktelaNazovInstancie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "CrmDaktelaNazovInstancie", True))
    Me.BTextEditDaktelaAccessToken.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "CrmDaktelaAccessToken", True))
    Me.BTextEditDaktelaMeno.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "CrmDaktelaMeno", True))
    Me.BTextEditDaktelaHeslo.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "CrmDaktelaHeslo", True))
    ' The password-character masks apply only to the editors' display; the bound values themselves
    ' are unaffected.
    Me.BTextEditDaktelaHeslo.Properties.PasswordChar = "*"c

    Me.BTextEditYeasterURL.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "YeastarUrl", True))
    Me.BTextEditYeasterPort.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "YeastarPort", True))
    Me.BTextEditYeasterMeno.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "YeastarMeno", True))
    Me.BTextEditYeasterHeslo.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "YeastarHeslo", True))
    Me.BTextEditYeasterHeslo.Properties.PasswordChar = "*"c

    Me.BTextEditYeasterCdrURL.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "YeastarCdrUrl", True))
    Me.BTextEditYeasterCdrPort.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "YeastarCdrPort", True))
    Me.BTextEditYeasterCdrMeno.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "YeastarCdrMeno", True))
    Me.BTextEditYeasterCdrHeslo.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "YeastarCdrHeslo", True))
    Me.BTextEditYeasterCdrHeslo.Properties.PasswordChar = "*"c

    Me.BDateEditYeastar.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "YeastarCdrPoslednyNacitanyZaznam", True))

    ' These Yeastar-tab controls bind to the same NastaveniaUzivatel properties as the XAPI-tab
    ' controls above, so both sets of controls edit one shared setting per option.
    Me.BCheckEditYeastarPopupOkno.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.CrmXapiPopupOkno.PropertyName, True))
    Me.BCheckEditYeastarOknoPoZlozeni.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.CrmXapiOknoPoZlozeni.PropertyName, True))
    Me.BCheckEditYeastarZapisovatDoVykazu.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.CrmXapiVykazPracePoZlozeni.PropertyName, True))
    Me.BCheckEditYeastarSledovatZmeskaneHovory.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.CrmXapiSledovatZmeskaneHovory.PropertyName, True))
    Me.BCalcEditYeastarRefreshInterval.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.CrmXapiRefreshInterval.PropertyName, True))
    OznacGlobalnePrvky(BLayoutControl1)

    Me.BImageComboBoxEditUstredne.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "TypUstredne", True))
    ' The handler is attached only after the binding exists, and the explicit call below sets the
    ' initial visibility instead of relying on the change event.
    AddHandler Me.BImageComboBoxEditUstredne.EditValueChanged, AddressOf BImageComboBoxEditUstredne_EditValueChanged
    NastavViditelnostTabovUstredne()

  End Sub

  Private Sub BImageComboBoxEditUstredne_EditValueChanged(sender As Object, e As EventArgs)
    NastavViditelnostTabovUstredne()
  End Sub

  ''' <summary>
  ''' For _2N, Yeastar or Daktela, exactly one group is shown and its tab is selected. For Ziadna,
  ''' the whole tabbed group is hidden. Any other value hides all three groups but leaves the tabbed
  ''' group visible.
  ''' </summary>
  Private Sub NastavViditelnostTabovUstredne()

    ' A Nothing EditValue converts to the enum's zero value, not to an exception.
    Dim VybrataUstredna As eTypUstredne = CType(Me.BImageComboBoxEditUstredne.EditValue, eTypUstredne)

    Me.BLayoutControlGroupXapi.Visibility = If(VybrataUstredna = eTypUstredne._2N, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    Me.BLayoutControlGroupYeaster.Visibility = If(VybrataUstredna = eTypUstredne.Yeastar, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    Me.BLayoutControlGroupDaktela.Visibility = If(VybrataUstredna = eTypUstredne.Daktela, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    Me.BTabbedGroup1.Visibility = If(VybrataUstredna = eTypUstredne.Ziadna, DevExpress.XtraLayout.Utils.LayoutVisibility.Never, DevExpress.XtraLayout.Utils.LayoutVisibility.Always)

    ' Runs after the visibility is set, so the selected page is already visible. Ziadna matches no
    ' case and leaves the selection unchanged.
    Select Case VybrataUstredna
      Case eTypUstredne._2N
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroupXapi
      Case eTypUstredne.Yeastar
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroupYeaster
      Case eTypUstredne.Daktela
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroupDaktela
    End Select

  End Sub

  ''' <summary>
  ''' Only the first button (index 0) opens the dialog. The full path of the chosen file, not a
  ''' folder, is written to EditValue, and the binding passes it on to CrmXapiHistoriaCesta.
  ''' </summary>
  Private Sub BButtonEditHistoriaAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditHistoriaAdresar.ButtonClick
    Dim F As New OpenFileDialog()
    If e.Button.Index = 0 Then
      F.InitialDirectory = "C:\"
      F.Filter = My.Resources.Pro_parCrmXapi_DBFSuboryDbfVsetkySubory
      F.FilterIndex = 1
      F.RestoreDirectory = True
      If F.ShowDialog() = DialogResult.OK Then
        Me.BButtonEditHistoriaAdresar.EditValue = F.FileName
      End If
    End If
  End Sub

  ''' <summary>
  ''' Reached only through BeginInvoke from the folder dialog handler. It writes the path into the
  ''' editor's Text, then ends the current edit on the binding manager obtained for
  ''' NastaveniaShopPocitac.
  ''' </summary>
  Private Sub AktualizujFormularCesta(ByVal Cesta As String)

    Me.BButtonEditCestaVisualRecorder.Text = Cesta
    Me.BindingContext(NastaveniaShopPocitac).EndCurrentEdit()

  End Sub

  ''' <summary>
  ''' The dialog opens at the path currently shown in the editor. If the user cancels, the editor is
  ''' left untouched.
  ''' </summary>
  Private Sub BButtonEditCestaVisualRecorder_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditCestaVisualRecorder.ButtonClick

    Dim DialogFolder As New FolderBrowserDialog

    With DialogFolder

      .RootFolder = Environment.SpecialFolder.MyComputer
      .ShowNewFolderButton = True
      .Description = My.Resources.Pro_parCrmXapi_CestaPreAplikaciuVisualRecorder
      .SelectedPath = Me.BButtonEditCestaVisualRecorder.Text
      If .ShowDialog() = DialogResult.OK Then
        ' BeginInvoke queues the update on the form's message loop, so it runs after this handler
        ' and the dialog have returned.
        Me.BeginInvoke(New InvokeDelegateCesta(AddressOf AktualizujFormularCesta), .SelectedPath)
      End If

    End With

  End Sub

  ''' <summary>
  ''' The tuple's first item decides whether the second is shown as log text or as an error. The
  ''' date comes from BDateEditDaktelaLogDetailDatum through CDate.
  ''' </summary>
  Private Sub btnDaktelaLogDetailDatum_Click(sender As Object, e As EventArgs) Handles btnDaktelaLogDetailDatum.Click

    Dim D As DaktelaService = New DaktelaService(ADE)
    Dim Ret As (Boolean, String) = D.DajDetailDatumLog(CDate(Me.BDateEditDaktelaLogDetailDatum.EditValue))

    If Ret.Item1 Then
      Fw.Win.Info.ZobrazitText("Log", Ret.Item2, True, True)
    Else
      Fw.Win.Info.Zakaz(Ret.Item2)
    End If

  End Sub

  ''' <summary>
  ''' Same pattern as the date log, but DajSMSLog takes no parameters.
  ''' </summary>
  Private Sub btnDaktelaLogSMS_Click(sender As Object, e As EventArgs) Handles btnDaktelaLogSMS.Click

    Dim D As DaktelaService = New DaktelaService(ADE)
    Dim Ret As (Boolean, String) = D.DajSMSLog()

    If Ret.Item1 Then
      Fw.Win.Info.ZobrazitText("Log", Ret.Item2, True, True)
    Else
      Fw.Win.Info.Zakaz(Ret.Item2)
    End If

  End Sub

  ''' <summary>
  ''' The connection test runs synchronously on the UI thread, so a wait cursor is set before the
  ''' call and restored after it. Only the Boolean result chooses between the two fixed resource
  ''' messages; RetString is passed but not shown.
  ''' </summary>
  Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click

    Dim Ret As Boolean
    Dim RetString As String = String.Empty
    Dim Yeastar As ImportYeastar
    Yeastar = New ImportYeastar(ADE)

    Cursor.Current = Cursors.WaitCursor
    Ret = Yeastar.OtestujPripojenie(RetString)
    Cursor.Current = Cursors.Default

    If Ret Then
      MsgBox(My.Resources.Pro_parCrmXapi_PripojenieNaYeastarCDRDatabazuBoloUspesne, MsgBoxStyle.Information, My.Resources.Pro_parCrmXapi_TestPripojenia)
    Else
      MsgBox(My.Resources.Pro_parCrmXapi_PripojenieZlyhaloOverteSpravnostUdajov, MsgBoxStyle.Critical, My.Resources.Pro_parCrmXapi_TestPripojenia)
    End If

  End Sub

  ''' <summary>
  ''' As an Async Sub, the handler returns to the message loop while the test is awaited. The
  ''' Boolean result chooses between the Oznam and Zakaz messages.
  ''' </summary>
  Private Async Sub btnDaktelaTestPripojenia_Click(sender As Object, e As EventArgs) Handles btnDaktelaTestPripojenia.Click

    Dim DaktelaService = New DaktelaService(ADE)
    Dim JeOK As Boolean

    JeOK = Await DaktelaService.JeKomunikaciaVPoriadkuTest()

    If JeOK Then

      Info.Oznam(My.Resources.Pro_parCrmXapi_VPoriadku)

    Else

      Info.Zakaz(My.Resources.Pro_parCrmXapi_NepodariloSaSpojitSaSDaktelou)

    End If


  End Sub

  ''' <summary>
  ''' Both fields must be non-empty before anything is sent, but whitespace-only text passes this
  ''' check. The named tuple from SendSMS is handed to OznamAleboZakaz, which receives both the
  ''' success flag and the message.
  ''' </summary>
  Private Async Sub btnDaktelaTestOdoslatSMS_Click(sender As Object, e As EventArgs) Handles btnDaktelaTestOdoslatSMS.Click

    Dim TelCislo As String
    Dim SpravaText As String
    Dim DaktelaService As DaktelaService
    Dim Ret As (Ok As Boolean, Message As String)

    ' The ?. operator turns a Nothing EditValue into a Nothing string, which the IsNullOrEmpty
    ' check then rejects.
    TelCislo = BTextEditDaktelaTestTelCislo.EditValue?.ToString()
    SpravaText = BTextEditDaktelaTestTextSpravy.EditValue?.ToString()

    If String.IsNullOrEmpty(TelCislo) OrElse String.IsNullOrEmpty(SpravaText) Then
      Info.Zakaz(My.Resources.Pro_parCrmXapi_TelCisloASpravaMusiaBytVyplnene)
      Exit Sub
    End If

    DaktelaService = New DaktelaService(ADE)
    Ret = Await DaktelaService.SendSMS(TelCislo, SpravaText)
    Info.OznamAleboZakaz(Ret.Ok, Ret.Message)

  End Sub

End Class
