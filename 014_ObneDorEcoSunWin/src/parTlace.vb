' Builds a settings page whose editors are data-bound on Load, each through its EditValue, to a
' property on a user-level or global settings object, so edits flow into those objects through
' WinForms bindings. Load also fills the printer list, hides the signing-tool section when
' ADE.SpolocneAppData.Pilex is false, and hides the signature-pad and certificate-detail rows
' according to the freshly bound checkbox values. Two CheckedChanged handlers keep those rows in
' step afterwards. The remaining handlers open file and folder dialogs that write into bound
' editors, test for a connected pad, register three pad DLLs, and run a template conversion over
' the user directory.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Esw
Imports DevExpress.XtraEditors.Controls
Imports System.IO.Path
Imports ObneDor.Fw.Base

''' <summary>
''' Settings page for printing, export, PDF signing, PrinoRel and the Wacom pad. It binds to
''' user-level and global settings.
''' </summary>
Public Class parTlace
   Inherits _parEcoSun

   ''' <summary>
   ''' Hands the parameter object to the base page first, then creates the designer controls that
   ''' the Load handler binds and lays out.
   ''' </summary>
   Public Sub New(lParamParEcoSun As ParamParEcoSun)
      MyBase.New(lParamParEcoSun)
      Me.InitializeComponent()
   End Sub

   ''' <summary>
   ''' Reports the page as valid without inspecting any editor, so whatever the bindings wrote into
   ''' the settings is accepted as entered.
   ''' </summary>
   Public Overrides Function Validator() As Boolean
      Return True
   End Function

   Private Sub parTlace_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

      'viaze
      ' Exporty - reporty XLS
      BTextEditPathExpRpt.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwUzivatel, "CestaPreZostavy", True))
      ' The tooltip joins a resource text with the application's Temp path after Retazce.AddBs, so
      ' the user sees that directory next to the export path editor.
      BTextEditPathExpRpt.ToolTip = My.Resources.NastaveniaparTlaceDefCesta & Retazce.AddBs(ParentFormEcoSun.AplikaciaData.Cesty.Temp)

      ' In every binding the third argument names the settings property, and True enables
      ' formatting so the binding converts between the editor value and the property type.
      BCheckEditOtvoritPoExp.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwUzivatel, "NeotvaratPoExporte", True))
      BCheckEditNeotvarajEmailHromadne.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwUzivatel, "NeotvaraEamilPrihromadPosielani", True))
      ' These two flags go to NastaveniaFwGlobal rather than the per-user object, so changing them
      ' here changes the global setting.
      BCheckEditStaraTlacCRM.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwGlobal, "StaraTlacCRM", True))
      BCheckEditStaraTlacVtz.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwGlobal, "StaraTlacVtz", True))

      ' Priecinky
      BButtonEditPriecinokSign.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, "SignPriecinok", True))

      ' -- Combo pre tlaciarne
      BComboBoxEditTlaciarne.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, "SignTlaciaren", True))
      ' Disabling the text editor limits the combo to the listed entries, so only an installed
      ' printer name can be chosen by typing or selection.
      BComboBoxEditTlaciarne.Properties.TextEditStyle = TextEditStyles.DisableTextEditor
      ' The printer names are read once when the page loads; a printer installed while the page is
      ' open appears only after it is reopened.
      BComboBoxEditTlaciarne.Properties.Items.AddRange(System.Drawing.Printing.PrinterSettings.InstalledPrinters)

      'DiSig binding
      BTextEditDisigExeCesta.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, "DisigCestaExe", True))
      ' The unsigned and signed PDF folder editors sit in the section that is hidden further down
      ' when Pilex is off, but their bindings are attached either way.
      BButtonEditDisigPriecinokNepodpisane.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, "DisigCestaPdfNepodpisane", True))
      BButtonEditDisigPriecinokPodpisane.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, "DisigCestaPdfPodpisane", True))

      ' PrinoRel
      BTextEditPrinoRelUrl.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, "PrinoRelUrl", True))
      BTextEditPrinoRelSablonaID.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, "PrinoRelSablonaId", True))
      BTextEditPrinoRelMeno.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, "PrinoRelMeno", True))
      BTextEditPrinoRelHeslo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, "PrinoRelHeslo", True))
      BCheckEditPrinoRelAutomat.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, "PrinoRelAutomat", True))
      BCheckEditPrinoRelAutomatNovyDoklad.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, "PrinoRelAutomatNovyDoklad", True))
      BMemoEditPrinoRelTextGenerovanehoMailu.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, "PrinoRelTextGenerovanehoMailuKuDL", True))
      ' -- Globalne
      BCheckEditPodpisovatPDF.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwGlobal, "PodpisatPDF", True))
      BCheckEditNaPDFZobrazitUdajeZCertifikatu.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwGlobal, "NaPDFZobrazitUdajeZCertifikatu", True))
      BCheckEditPovolPodpisovanieWacom.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwGlobal, "PodpisatWacom", True))
      BCheckEditVypnutPodsvietenieWacom.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwGlobal, "VypnutPodsvietenieWacom", True))
      BTextEditHeslo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwGlobal, "HesloCertifikat", True))
      ' Both password properties are set so the certificate password is masked in the editor.
      BTextEditHeslo.Properties.PasswordChar = "*"
      BTextEditHeslo.Properties.UseSystemPasswordChar = True
      ' This path is also filled by the ellipsis handler below, which writes the chosen file into
      ' EditValue and so through this binding.
      BButtonEditCesta.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwGlobal, "AdresarPreCertifikat", True))
      BCheckEditZachovatPrazdneRiadky.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwGlobal, "ZachovatPrazdneRiadky", True))

      RiesCheckBoxNeotvarat()


      'disig  - ak nie je PILEX na VTZ k dispozicii - disigovacia cast je ukryta
      If Not ADE.SpolocneAppData.Pilex Then
         ' The label, the exe row, both PDF folder rows and a spacer are hidden together so the
         ' section leaves no gap in the layout.
         SimpleLabelItemDisig.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
         BLayoutControlItemDisigExe.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
         BLayoutControlItemZdrojovePdf.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
         BLayoutControlItemCielovePdf.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
         EmptySpaceItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      End If


      'Ak nie je zaškrtnuté povolenie podpisovaia wacomom -> zneaktivni tlačidlo na kontrolu wacom
      If Not BCheckEditPovolPodpisovanieWacom.Checked Then
         ' Checked is read after the bindings are attached, so it reflects the stored
         ' PodpisatWacom value; when it is checked nothing changes here and the rows keep their
         ' designer visibility.
         BLayoutControlItemRegistraciaWacom.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
         BLayoutControlItemVypnutPodsvietenieWacom.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
         SimpleButtonKontrolaWacom.Enabled = False
      End If

      ' Same pattern for PDF signing: the certificate-detail row is hidden when the stored
      ' PodpisatPDF value is off, and the handler below reacts to later changes.
      If Not BCheckEditPodpisovatPDF.Checked Then
          BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      End If

      ' -- Vyznaci GLOBALNE prvky
      OznacGlobalnePrvky(BLayoutControl1)

   End Sub

   ''' <summary>
   ''' Only the ellipsis button acts; any other button kind falls through the Select Case and does
   ''' nothing.
   ''' </summary>
   Private Sub BButtonEditCesta_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditCesta.ButtonClick
      Select Case e.Button.Kind
         Case ButtonPredefines.Ellipsis
            Dim oFILE As New OpenFileDialog
            oFILE.Filter = My.Resources.NastaveniaparTlaceSuboryPFXPfxPfxSuboryP12P12P12
            oFILE.FilterIndex = 1
            oFILE.RestoreDirectory = True
            ' Convert.ToString turns an empty EditValue (Nothing) into an empty string, so the
            ' dialog opens with no file preselected instead of failing.
            oFILE.FileName = Convert.ToString(BButtonEditCesta.EditValue)

            If oFILE.ShowDialog = System.Windows.Forms.DialogResult.OK Then
               ' Setting EditValue pushes the path into AdresarPreCertifikat through the binding;
               ' a cancelled dialog leaves the old value untouched.
               BButtonEditCesta.EditValue = oFILE.FileName
            End If
      End Select

   End Sub

   Private Sub RiesCheckBoxNeotvarat()
   End Sub

   Private Function GetSelectedPath() As String
      ' Builds the per-user "Rpt" directory from the current user's login name; it serves as the
      ' starting folder when no export path is stored.
      Return parentParamForm.AplikaciaData.Cesty.UsersDir("Rpt", False, parentParamForm.AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
   End Function

   ''' <summary>
   ''' Picks the export folder, starting from the stored CestaPreZostavy or, when that is empty,
   ''' from GetSelectedPath.
   ''' </summary>
   Private Sub BSimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonVybObrPath.Click
      Dim fbDialog As New System.Windows.Forms.FolderBrowserDialog
      Dim oldPath As String = String.Empty

      fbDialog.RootFolder = System.Environment.SpecialFolder.Desktop

      If String.IsNullOrEmpty(NastaveniaFwUzivatel.CestaPreZostavy) Then
         fbDialog.SelectedPath = GetSelectedPath()
      Else
         fbDialog.SelectedPath = NastaveniaFwUzivatel.CestaPreZostavy
      End If

      fbDialog.Description = My.Resources.NastaveniaparTlacePriecinokPreUkladanieExportSuborov

      ' -- pokial neexistuje zosraj vytvorim
      If Not My.Computer.FileSystem.DirectoryExists(fbDialog.SelectedPath) Then
         Try
            ' The start folder is created before the dialog opens; if creation throws, Info.Zakaz
            ' shows the path and the dialog still opens afterwards.
            My.Computer.FileSystem.CreateDirectory(fbDialog.SelectedPath)
         Catch ex As Exception
            Info.Zakaz(My.Resources.NastaveniaparEcoSunNieJeMozneVytvoritPriecinok & fbDialog.SelectedPath & Chr(34) & "!")
         End Try
      End If

      If fbDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
         ' Only an OK result replaces the path; cancelling keeps the stored value as it was.
         BTextEditPathExpRpt.EditValue = fbDialog.SelectedPath
         ' aby vedel, ze menim nastavenia
         BTextEditPathExpRpt.Focus()
      End If


      RiesCheckBoxNeotvarat()

   End Sub

   Private Sub BTextEditPathExpRpt_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTextEditPathExpRpt.ButtonClick
      If e.Button.Index = 0 Then
         ' Button index 0 clears both the editor and the settings property directly, so they agree
         ' at once, and the next folder browse starts at the per-user Rpt directory.
         BTextEditPathExpRpt.EditValue = String.Empty
         NastaveniaFwUzivatel.CestaPreZostavy = String.Empty
         RiesCheckBoxNeotvarat()
      End If
   End Sub

   ''' <summary>
   ''' Mirrors the check done in Load: checking the box shows the registration and backlight rows
   ''' and enables the pad test button, while unchecking hides and disables them again.
   ''' </summary>
   Private Sub BCheckEditPovolPodpisovanie_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditPovolPodpisovanieWacom.CheckedChanged
      'Ak nie je zaškrtnuté povolenie podpisovaia wacomom -> zneaktivni tlačidlo na kontrolu wacom
      If BCheckEditPovolPodpisovanieWacom.Checked Then
         BLayoutControlItemRegistraciaWacom.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
         BLayoutControlItemVypnutPodsvietenieWacom.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
         SimpleButtonKontrolaWacom.Enabled = True
      Else
         BLayoutControlItemRegistraciaWacom.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
         BLayoutControlItemVypnutPodsvietenieWacom.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
         SimpleButtonKontrolaWacom.Enabled = False
      End If
   End Sub

   ''' <summary>
   ''' Shows the certificate-detail row only while PDF signing is checked, matching the initial
   ''' state set in Load.
   ''' </summary>
   Private Sub BCheckEditPodpisovatPDF_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPodpisovatPDF.CheckedChanged
       If BCheckEditPodpisovatPDF.Checked Then
           BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
       Else
           BLayoutControlItemNaPDFZobrazitUdajeZCertifikatu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
       End If
   End Sub

   Private Sub SimpleButtonKontrolaWacom_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButtonKontrolaWacom.Click
      Dim pk As String = "YOUR_WACOM_SIGNATURE_SDK_LICENSE"

      Dim wcomInit As New PodpisovanieWacom(pk)
      ' A true result from JeZariadniePripojene gives an information notice; otherwise a warning
      ' is shown instead.
      If wcomInit.JeZariadniePripojene() Then
         Info.Oznam(My.Resources.NastaveniaparTlaceZariadenieWacomJePripojeneAPripraveneNaPouzitie)
      Else
         Dim welcoming As String = My.Resources.NastaveniaparTlaceZariadenieWacomNieJePripojeneAleboNieJeSpravneNakonfigurovane
         ' When LastException is set, its message is appended on a new line after the reason
         ' label, e.g. the base warning, a newline, then the reason label followed by the
         ' exception text.
         If wcomInit.LastException IsNot Nothing Then welcoming += Environment.NewLine + My.Resources.NastaveniaparTlaceDovod + wcomInit.LastException.Message
         Info.Vystraha(welcoming)
      End If

   End Sub

   Private Sub BSimpleButtonRegistrujDllWacom_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonRegistrujDllWacom.Click
      ' Nothing happens unless the user confirms the Info.Yn question, which warns that the system
      ' will show several notices.
      If Info.Yn(My.Resources.NastaveniaparTlaceVNasledujucomKrokuPrebehneRegistraciaPodpisovaciehoZariadniaWacomSystemWindowsVamZobraziNiekolkoOznamovKd) Then
         'Vytvoriť zoznam DLL súborov
         Dim dllFiles As String() = {"FlSigCapt.dll", "FlSigCom.dll", "wgssSTU.dll"}

         Dim dllDirectory As String = parentParamForm.AplikaciaData.Cesty.Adresar

         'vytvoř registrátor
         Dim registrator As New WacomDllRegistrator(dllDirectory, dllFiles)

         ' The three listed DLL names are resolved against the application directory from
         ' Cesty.Adresar and registered in one call.
         registrator.RegisterAll()

         ' Ziskaj stav registracie
         Dim registrationStatus As Dictionary(Of String, String) = registrator.GetRegistrationStatus()

         'zobraz
         For Each entry In registrationStatus
            ' Each status entry is written as one "name: status" line to the console output, one
            ' line per DLL.
            Console.WriteLine($"{entry.Key}: {entry.Value}")
         Next
      End If
   End Sub

   Private Sub BSimpleButtonKonvertovatVlastneRepx_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonKonvertovatVlastneRepx.Click
      'Pre všekty ŠABLONY zakomentuje riadok s texto PLEX ZMENA NAZVOV
      DataSpolFun.CommentRepxCriteriaOperatorLines(ADE.Cesty.UserDir(""))
      ' The completion notice follows the conversion over ADE.Cesty.UserDir(""), so it is not
      ' shown if that call throws.
      Info.Oznam(My.Resources.NastaveniaparTlaceKonverziaVlastnychTlacovychZostavBolaDokoncena)

   End Sub

End Class
