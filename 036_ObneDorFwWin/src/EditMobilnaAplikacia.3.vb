' Partial form class that edits one mobile application record: InitProperties binds the editors to
' properties of the edit object, and button handlers open the configured URLs, build settings XML
' files from a template and preview a QR code report. Each of the five server and directory
' editors is first corrected by MakeAddressCorection and then checked by ValidateUrl. Validation
' state is kept only in the text of BLabelControl1, and ValidateUrl's result is read back from
' that label. InitProperties reads EditObject directly, so the edit object must be assigned before
' it runs.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraPrinting

Partial Public Class EditMobilnaAplikacia
    Inherits _frmEditDetail

    Private Sub InitProperties()
        ' Each bind call ties an editor to the edit object property named through NameOf, so
        ' renaming a property keeps the binding compiling.
        bindXpoTextEdit(BTextEditNazov, NameOf(MobilnaAplikaciaEditObject.Nazov))
        bindXpoTextEdit(BTextEditPopis, NameOf(MobilnaAplikaciaEditObject.Popis))
        bindXpoTextEdit(BTextEditGcmApiKey, NameOf(MobilnaAplikaciaEditObject.GcmApiKey))

        bindXpoTextEdit(BTextEditVerzia, NameOf(MobilnaAplikaciaEditObject.Verzia))
        ' The two enum lookups fill their items from the given enum types; the final False
        ' argument is passed the same way for both.
        bindImageComboBoxEditEnum(BLookUpEditMobilnaAplikacia, GetType(Data.EnumMobilneAplikacie), NameOf(MobilnaAplikaciaEditObject.MobilnaAplikacia), False)
        bindImageComboBoxEditEnum(BLookUpEditDruhOs, GetType(Data.EnumDruhMobilneAplikacie), NameOf(MobilnaAplikaciaEditObject.DruhOs), False)

        bindXpoCheckEdit(BCheckEditZakazat, NameOf(MobilnaAplikaciaEditObject.Zakazana))


        bindXpoTextEdit(BTextEditDirSettings, NameOf(MobilnaAplikaciaEditObject.DirSettings))
        bindXpoTextEdit(BTextEditLanUrlApk, NameOf(MobilnaAplikaciaEditObject.UrlApk))
        bindXpoTextEdit(BTextEditWebUrlApk, NameOf(MobilnaAplikaciaEditObject.WebUrlApk))
        bindXpoTextEdit(BTextEditLANApkConfigXML, NameOf(MobilnaAplikaciaEditObject.ApkConfigXML))
        bindXpoTextEdit(BTextEditWEBApkConfigXML, NameOf(MobilnaAplikaciaEditObject.WebApkConfigXML))
        bindXpoTextEdit(BTextEditLanUrlWcf, NameOf(MobilnaAplikaciaEditObject.LanUrlWcf))
        bindXpoTextEdit(BTextEditWebUrlWcf, NameOf(MobilnaAplikaciaEditObject.WebUrlWcf))
        bindXpoTextEdit(BTextEditRelPathWCF, NameOf(MobilnaAplikaciaEditObject.RelPathWCF))


        bindXpoTextEdit(BTextEditRok, NameOf(MobilnaAplikaciaEditObject.RokWcfData))

        bindXpoCheckEdit(BCheckEditVytVykPrace, NameOf(MobilnaAplikaciaEditObject.VytvaratVykazPrac))
        bindXpoCheckEdit(BCheckEditUdrzZariad, NameOf(MobilnaAplikaciaEditObject.UdrzbaZariadeni))
        bindXpoCheckEdit(BCheckEditUdrzPripadov, NameOf(MobilnaAplikaciaEditObject.UdrzbaPripadov))
        bindXpoCheckEdit(BCheckEditSledVtzPrehl, NameOf(MobilnaAplikaciaEditObject.SledovatVtzPrehliadky))

        ' New devices cannot be added from this grid. Deleting is enabled only when the current
        ' user's group Id equals that literal code.
        UPanelGridMobilneZariadenia.NovyDisabled = True
        UPanelGridMobilneZariadenia.VymazDisabled = AplikaciaData.AktualnyUzivatel.Skupina.Id <> "950"
        ' The device grid edits the MobilneZariadenia child collection of the same EditObject,
        ' opening EditMobilneZariadenie for a row.
        UPanelGridMobilneZariadenia.InitAsChildEdit(EditObject, NameOf(MobilnaAplikaciaEditObject.MobilneZariadenia), GetType(EditMobilneZariadenie), AplikaciaWin, True, Nothing, True)

        bindXpoTextEdit(BTextEditServerWeb, NameOf(MobilnaAplikaciaEditObject.ServerWebAddress))
        bindXpoTextEdit(BTextEditServerLan, NameOf(MobilnaAplikaciaEditObject.ServerLanAddress))
        bindXpoTextEdit(BTextEditWcfDir, NameOf(MobilnaAplikaciaEditObject.WcfAddress))
        bindXpoTextEdit(BTextEditApkDir, NameOf(MobilnaAplikaciaEditObject.ApkAddress))
        bindXpoTextEdit(BTextEditXmlDir, NameOf(MobilnaAplikaciaEditObject.XmlAddress))
        ' Starts with an empty, red-coloured info label, so ValidateUrl reports success until a
        ' check fails.
        SetInfoLabelVisibility(String.Empty)
        ' Runs after the bindings, so server addresses copied in from the older URL fields can
        ' show in the bound editors.
        NastavHodnotyIfEmpty()
    End Sub

    Private Sub BSimpleButtonNowZac_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOpen1.Click
        ' The editor text is passed unchanged to SpolFun.NavigateWebURL. EditValue.ToString()
        ' needs the editor to hold a value.
        SpolFun.NavigateWebURL(BTextEditLanUrlApk.EditValue.ToString(), "default")
    End Sub

    Private Sub BSimpleButtonOpen2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOpen2.Click
        SpolFun.NavigateWebURL(BTextEditLANApkConfigXML.EditValue.ToString(), "default")
    End Sub

    Private Sub BSimpleButtonOpen21_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOpen21.Click
        SpolFun.NavigateWebURL(BTextEditWEBApkConfigXML.EditValue.ToString(), "default")
    End Sub

    Private Sub BSimpleButtonOpen3_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOpen3.Click
        SpolFun.NavigateWebURL(BTextEditLanUrlWcf.EditValue.ToString(), "default")
    End Sub

    ''' <summary>
    ''' This handler serves two buttons, and both open the web WCF URL.
    ''' </summary>
    Private Sub BSimpleButtonOpen4_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOpen4.Click, BSimpleButton6.Click
        SpolFun.NavigateWebURL(BTextEditWebUrlWcf.EditValue.ToString(), "default")
    End Sub

    Private Sub BSimpleButtonOpen5_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOpen5.Click
        ' The full service address is the base URL followed directly by the relative path, with no
        ' separator inserted. The relative path is expected to start with a slash.
        SpolFun.NavigateWebURL(BTextEditLanUrlWcf.EditValue.ToString() & BTextEditRelPathWCF.EditValue.ToString(), "default")
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) _
        Handles BSimpleButton1.Click
        SpolFun.NavigateWebURL(BTextEditWebUrlWcf.EditValue.ToString() & BTextEditRelPathWCF.EditValue.ToString(), "default")
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        ' The settings field is used as a local file path for the whole handler. It is checked,
        ' generated, deleted and finally opened.
        Dim localFileName As String = BTextEditDirSettings.EditValue.ToString()

        If Not String.IsNullOrEmpty(localFileName) Then

            Dim lGenerovatNaNovoo As Boolean = True

            ' When the file already exists, a True answer from Info.Yn keeps it as it is, and the
            ' handler only opens it below. Any other answer rebuilds it.
            If System.IO.File.Exists(localFileName) Then


                Dim lDoplnit As Boolean = Info.Yn(My.Resources.Otvoriť_súbore_Ano_aleho_prepi)
                If lDoplnit Then
                    lGenerovatNaNovoo = False
                Else
                    lGenerovatNaNovoo = True
                End If
            Else
                lGenerovatNaNovoo = True
            End If

            If lGenerovatNaNovoo Then


                ' A second Info.Yn prompt decides whether to delete the existing file before
                ' generating. When the file is kept, GenerujXML writes with that path as its
                ' target.
                If System.IO.File.Exists(localFileName) Then
                    Dim lPrepis As Boolean = Info.Yn(My.Resources.Len_doplniť_hodnot_Ano_aleho_v)
                    If lPrepis = False Then
                        System.IO.File.Delete(localFileName)
                    End If
                End If

                Dim lCyklus As Boolean
                lCyklus = False
                ' The first generation failure is caught and only recorded in lCyklus, so the user
                ' can choose to delete the file and retry once.
                Try
                    GenerujXML(localFileName)
                Catch ex As Exception
                    lCyklus = True

                End Try

                If lCyklus Then
                    Dim lChyba As Boolean = Info.Yn(My.Resources.Pri_práci_z_súborom_došlo_k_ch)
                    If lChyba Then
                        System.IO.File.Delete(localFileName)

                        GenerujXML(localFileName)
                    End If
                End If
            End If

            ' Process.Start with a file path opens the file in the application the shell
            ' associates with it. It runs only if a file now exists at that path.
            If System.IO.File.Exists(localFileName) Then
                System.Diagnostics.Process.Start(localFileName)
            End If
        Else
            Info.Oznam(My.Resources.Zadajte_adresár_pre_Settings_x)
        End If
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        ' After confirmation, this fills the legacy URL fields with fixed sample values. The
        ' server address fields below are left untouched.
        Dim lPrepis As Boolean = Info.Yn(My.Resources.Naozaj_prepísať_údaje_ukážkový)
        If lPrepis Then
            BTextEditDirSettings.EditValue = "settings.xml"
            BTextEditLanUrlApk.EditValue = "http://192.168.1.205/wcf1/apk/mpro.apk"
            BTextEditWebUrlApk.EditValue = "http://apps.example/wcf1/apk/mpro.apk"
            BTextEditLANApkConfigXML.EditValue = "http://192.168.1.205/wcf1/settings.xml"
            BTextEditWEBApkConfigXML.EditValue = "http://apps.example/wcf1/settings.xml"
            BTextEditLanUrlWcf.EditValue = "http://192.168.1.205"
            BTextEditWebUrlWcf.EditValue = "http://apps.example"
            BTextEditRelPathWCF.EditValue = "/wcf1/ServiceEcoSun.svc"
        End If
    End Sub

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BSimpleButton4.Click
        PrintQRCodes()
    End Sub

    Private Sub BSimpleButtonTestServerWeb_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestServerWeb.Click
        If ValidateUrl(BTextEditServerWeb) Then
            SpolFun.NavigateWebURL(BTextEditServerWeb.EditValue.ToString(), "default")
        End If
    End Sub

    Private Sub BSimpleButtonTestServerLan_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestServerLan.Click
        If ValidateUrl(BTextEditServerLan) Then
            SpolFun.NavigateWebURL(BTextEditServerLan.EditValue.ToString(), "default")
        End If
    End Sub

    Private Sub BSimpleButtonTestSvcDir_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestWcfDir.Click
        If ValidateUrl(BTextEditServerLan) AndAlso ValidateUrl(BTextEditWcfDir) Then
            ' DirectoryInfo.Name gives the last segment of the WCF folder path. For D:\web\Svc,
            ' the address becomes the LAN server, then /Svc/, then the service file name.
            Dim lAddr = $"{BTextEditServerLan.Text}/{New IO.DirectoryInfo(BTextEditWcfDir.Text).Name}/ServiceEcoSun.svc"
            SpolFun.NavigateWebURL(lAddr, "default")
        End If
    End Sub

    Private Sub BSimpleButtonTestApkDir_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestApkDir.Click
        If ValidateUrl(BTextEditServerLan) AndAlso ValidateUrl(BTextEditApkDir) Then
            ' The APK subfolder is the APK directory with the WCF directory text removed. For WCF
            ' D:\web\Svc and APK D:\web\Svc\Files, this gives the LAN server, then /Svc/, then
            ' \Files/, then the apk file name.
            Dim lAddr = $"{BTextEditServerLan.Text}/{New IO.DirectoryInfo(BTextEditWcfDir.Text).Name}/{BTextEditApkDir.Text.Replace(BTextEditWcfDir.Text, "")}/mPro.apk"
            SpolFun.NavigateWebURL(lAddr, "default")
        End If
    End Sub

    Private Sub BSimpleButtonTestXml_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestXml.Click
        If ValidateUrl(BTextEditServerLan) AndAlso ValidateUrl(BTextEditXmlDir) Then
            ' Replacing the WCF directory inside the XML directory with "/" makes the rest
            ' relative. When both are equal, Path.Combine("/", "settings.xml") gives
            ' /settings.xml, so the address ends in /Svc/settings.xml.
            Dim lAddr = $"{BTextEditServerLan.Text}/{New IO.DirectoryInfo(BTextEditWcfDir.Text).Name}{IO.Path.Combine(BTextEditXmlDir.Text.Replace(BTextEditWcfDir.Text, "/"), "settings.xml")}"
            SpolFun.NavigateWebURL(lAddr, "default")
        End If
    End Sub

    Private Sub BSimpleButtonLoadWcfDir_Click(sender As Object, e As EventArgs) Handles BSimpleButtonLoadWcfDir.Click
        ' The chosen folder is written to the edit object rather than the editor, and reaches the
        ' editor through its binding. The current text is passed as the starting point.
        CType(EditObject, Data.tMobilnaAplikacia).WcfAddress = SpolFun.FindDirectory(BTextEditWcfDir.Text, My.Resources.Vyberte_adresár_so_službou)
        ' Validation runs again so the info label matches the value that was just chosen.
        ValidateUrl(BTextEditWcfDir)
    End Sub

    Private Sub BSimpleButtonLoadApkFolder_Click(sender As Object, e As EventArgs) Handles BSimpleButtonLoadApkFolder.Click
        ' With no APK folder yet, the folder dialog starts from the WCF directory. Otherwise it
        ' starts from the current APK folder.
        If String.IsNullOrEmpty(BTextEditApkDir.Text) Then
            CType(EditObject, Data.tMobilnaAplikacia).ApkAddress = SpolFun.FindDirectory(BTextEditWcfDir.Text, My.Resources.Vyberte_adresár_APK_inštalačné)
        Else
            CType(EditObject, Data.tMobilnaAplikacia).ApkAddress = SpolFun.FindDirectory(BTextEditApkDir.Text, My.Resources.Vyberte_adresár_APK_inštalačné)
        End If
        ValidateUrl(BTextEditApkDir)
    End Sub

    Private Sub BSimpleButtonLoadXmlDir_Click(sender As Object, e As EventArgs) Handles BSimpleButtonLoadXmlDir.Click
        If String.IsNullOrEmpty(BTextEditXmlDir.Text) Then
            CType(EditObject, Data.tMobilnaAplikacia).XmlAddress = SpolFun.FindDirectory(BTextEditWcfDir.Text, My.Resources.Vyberte_adresár_XML_konfigurač)
        Else
            CType(EditObject, Data.tMobilnaAplikacia).XmlAddress = SpolFun.FindDirectory(BTextEditXmlDir.Text, My.Resources.Vyberte_adresár_XML_konfigurač)
        End If
        ValidateUrl(BTextEditXmlDir)

    End Sub

    Private Sub BSimpleButtonGenXml_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenXml.Click
        If ValidateUrl(BTextEditXmlDir) Then
            ' An existing settings.xml is overwritten only when Info.Yn returns True. Otherwise
            ' the handler leaves without generating.
            If IO.File.Exists(IO.Path.Combine(BTextEditXmlDir.Text, "settings.xml")) AndAlso Not Info.Yn(My.Resources.Súbor_Settings_XML_už_existuje) Then Exit Sub

            Try
                ' Unlike BSimpleButton2, this writes settings.xml into the chosen XML directory.
                ' Failures are reported together with the exception message.
                GenerujSettingsXML(IO.Path.Combine(BTextEditXmlDir.Text, "settings.xml"))
                SetInfoLabelVisibility(My.Resources.XML_súbol_bol_úspešne_vygenero, Color.Blue)
            Catch ex As Exception
                Info.Vystraha(String.Format(My.Resources.Pri_práci_z_súborom_došlo_k_ch0, ex.Message))
            End Try

        End If


    End Sub

    Private Sub BSimpleButtonGenDefValues_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenDefValues.Click
        If Not Info.Yn(My.Resources.Nastavené_budú_predvolené_hodn) Then
            Exit Sub
        End If
        ' Each default is written both to the bound editor and to the edit object property, so the
        ' two stay equal whichever side the binding reads.
        BTextEditServerWeb.EditValue = "http://apps.example"
        BTextEditServerLan.EditValue = "http://192.168.1.205"
        BTextEditWcfDir.EditValue = "C:\inetpub\wwwroot\EcoSunWcf"
        BTextEditApkDir.EditValue = "C:\inetpub\wwwroot\EcoSunWcf\Apk"
        BTextEditXmlDir.EditValue = "C:\inetpub\wwwroot\EcoSunWcf"
        MobilnaAplikaciaEditObject.ServerWebAddress = "http://apps.example"
        MobilnaAplikaciaEditObject.ServerLanAddress = "http://192.168.1.205"
        MobilnaAplikaciaEditObject.WcfAddress = "C:\inetpub\wwwroot\EcoSunWcf"
        MobilnaAplikaciaEditObject.ApkAddress = "C:\inetpub\wwwroot\EcoSunWcf\Apk"
        MobilnaAplikaciaEditObject.XmlAddress = "C:\inetpub\wwwroot\EcoSunWcf"
    End Sub

    Private Sub BSimpleButtonPrintQrCodes_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrintQrCodes.Click
        ' FillOldFields runs on the edit object before PrintQRCodes commits the unit of work, so
        ' whatever it sets is saved and then printed.
        CType(EditObject, Data.tMobilnaAplikacia).FillOldFields()
        PrintQRCodes()
    End Sub

#Region "Validácia URL adries"

    Private Sub InputValueValidated(sender As Object, e As EventArgs) _
                Handles _
                 BTextEditServerWeb.Validated, BTextEditServerLan.Validated,
                 BTextEditWcfDir.Validated, BTextEditApkDir.Validated,
                 BTextEditXmlDir.Validated
        ' Runs when an editor loses focus after validation, so the label shows the state of the
        ' editor that was left last.
        ValidateUrl(CType(sender, bTextEdit))
    End Sub

    Private Sub InputValueChanged(sender As Object, e As EventArgs) _
                Handles _
                 BTextEditServerWeb.EditValueChanged, BTextEditServerLan.EditValueChanged,
                 BTextEditWcfDir.EditValueChanged, BTextEditApkDir.EditValueChanged,
                 BTextEditXmlDir.EditValueChanged
        ' MakeAddressCorection assigns Text and EditValue, which raises EditValueChanged again.
        ' The _validating flag skips correction in that nested call, while ValidateUrl still runs
        ' each time.
        If Not _validating Then MakeAddressCorection(CType(sender, bTextEdit))
        ValidateUrl(CType(sender, bTextEdit))
    End Sub


    ''' <summary>
    ''' Oprava adresy adries
    ''' </summary>
    Private Sub MakeAddressCorection(ByVal lTextEdit As bTextEdit)
        ' Set for the whole correction so the change events raised by the assignments below do not
        ' correct the value again.
        _validating = True

        If Not String.IsNullOrEmpty(lTextEdit.Text) AndAlso Not System.Text.RegularExpressions.Regex.Match(lTextEdit.Text, "^https?://$").Success Then
            'odstranenie posledneho lomitka
            lTextEdit.EditValue = CType(lTextEdit.EditValue, String).TrimEnd("/"c)
            lTextEdit.EditValue = CType(lTextEdit.EditValue, String).TrimEnd("\"c)
        End If

        If (lTextEdit Is BTextEditServerWeb Or lTextEdit Is BTextEditServerLan) AndAlso
           Not System.Text.RegularExpressions.Regex.Match(lTextEdit.Text, "https?://").Success Then

            lTextEdit.Text = lTextEdit.Text.Replace("https", "")
            lTextEdit.Text = lTextEdit.Text.Replace("http", "")
            lTextEdit.Text = "http://" & lTextEdit.Text
        End If

        _validating = False
    End Sub

    ''' <summary>
    ''' Validacia jednotlivych polozkek a zapis
    ''' </summary>
    Private Function ValidateUrl(ByVal lTextEdit As bTextEdit) As Boolean
        ' The label is cleared first, so only the checks below can set a message, and edits other
        ' than the two server fields always return True.
        SetInfoLabelVisibility()
        ' The web address only has to be a well-formed URI string. Relative strings are accepted
        ' as well as absolute ones.
        If lTextEdit Is BTextEditServerWeb AndAlso Not Uri.IsWellFormedUriString(lTextEdit.Text, UriKind.RelativeOrAbsolute) Then
            SetInfoLabelVisibility(My.Resources.WEB_adresa_servera_nie_je_nast)
        ElseIf lTextEdit Is BTextEditServerLan AndAlso Not System.Text.RegularExpressions.Regex.Match(lTextEdit.Text, "^https?://([0-9]{1,3}.){3}[0-9]{1,3}$").Success Then
            SetInfoLabelVisibility(My.Resources.LAN_adresa_servera_nie_je_nast)
        End If
        lTextEdit.Update()
        ' Success is read from the shared label rather than a local flag: True means no message
        ' was set by this call.
        Return String.IsNullOrEmpty(BLabelControl1.Text)
    End Function

    Private Sub SetInfoLabelVisibility()
        SetInfoLabelVisibility(String.Empty)
    End Sub

    Private Sub SetInfoLabelVisibility(ByVal lMessage As String)
        SetInfoLabelVisibility(lMessage, Color.Red)
    End Sub

    ''' <summary>
    ''' Shared by all validation output: the text is the message, and the colour separates errors in
    ''' red from confirmations in blue.
    ''' </summary>
    Private Sub SetInfoLabelVisibility(ByVal lMessage As String, ByVal lColor As Color)
        BLabelControl1.Text = lMessage
        BLabelControl1.ForeColor = lColor
    End Sub
#End Region

    ''' <summary>
    ''' Nastavit URL ak sú prazdne hodnoty
    ''' </summary>
    Private Sub NastavHodnotyIfEmpty()
        Dim lMobApp As Data.tMobilnaAplikacia = CType(EditObject, Data.tMobilnaAplikacia)

        ' When the newer server fields have no value according to DataSpolFun.MaHodnotu, they are
        ' seeded from the legacy WCF URL fields. Fields that are already filled are kept.
        If Not Data.DataSpolFun.MaHodnotu(lMobApp.ServerLanAddress) Then lMobApp.ServerLanAddress = lMobApp.LanUrlWcf
        If Not Data.DataSpolFun.MaHodnotu(lMobApp.ServerWebAddress) Then lMobApp.ServerWebAddress = lMobApp.WebUrlWcf
    End Sub

    Private Sub GenerujXML(ByVal localfileName As String)
        ' The template is settings.xml in the default WCF directory. The result is written to
        ' localfileName through XMLHelper.
        Dim lPathWcfServer As String = AplikaciaData.Cesty.DefaultDir(Base.Cesty.eTypDefault.Wcf, Base.EnumDefDir.Wcf)

        Dim lXMLHelper As New XMLHelper(System.IO.Path.Combine(lPathWcfServer, "settings.xml"), localfileName)


        ' Index 0 selects the first element with each name, and its value attribute is set from
        ' the legacy URL fields.
        lXMLHelper.SetElementValueByIndexAndAttribute("WEB_URL_Address",
                                                      0, "value", BTextEditWebUrlWcf.EditValue.ToString())
        lXMLHelper.SetElementValueByIndexAndAttribute("LAN_URL_Address",
                                                      0, "value", BTextEditLanUrlWcf.EditValue.ToString())
        lXMLHelper.SetElementValueByIndexAndAttribute("WebService_Name",
                                                      0, "value", BTextEditRelPathWCF.EditValue.ToString())
        ' Nothing is written to localfileName until SaveXML runs, so an exception in the setters
        ' above leaves the target as it was.
        lXMLHelper.SaveXML()
    End Sub

    Private Sub GenerujSettingsXML(ByVal localfileName As String)
        Dim lPathWcfServer As String = AplikaciaData.Cesty.DefaultDir(Base.Cesty.eTypDefault.Wcf, Base.EnumDefDir.Wcf)

        Dim lXMLHelper As New XMLHelper(System.IO.Path.Combine(lPathWcfServer, "settings.xml"), localfileName)


        lXMLHelper.SetElementValueByIndexAndAttribute("WEB_URL_Address", 0, "value", BTextEditServerWeb.EditValue.ToString())
        lXMLHelper.SetElementValueByIndexAndAttribute("LAN_URL_Address", 0, "value", BTextEditServerLan.EditValue.ToString())
        ' Unlike GenerujXML, the service name here is built from the last segment of the WCF
        ' directory. For D:\web\Svc it becomes /Svc/ followed by the service file name.
        lXMLHelper.SetElementValueByIndexAndAttribute("WebService_Name", 0, "value", $"/{New IO.DirectoryInfo(BTextEditWcfDir.Text).Name}/ServiceEcoSun.svc")
        lXMLHelper.SaveXML()
    End Sub

    Private Sub PrintQRCodes()
        ' Pending edits are committed first, because the report collection below loads the record
        ' through the same unit of work.
        EditUnitOfWork.CommitChanges()
        ' The criteria select only the record being edited by its Oid, so the report has a single
        ' row.
        Dim lReportCriteria As CriteriaOperator = CriteriaOperator.
                Parse("Oid = ?", EditObject.Oid)
        Dim lReportCollection As Data.XPCollectionSun = New Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tMobilnaAplikacia), lReportCriteria)

        Dim lReport As New rpt_MobAppStartSet()
        lReportCollection.Session = EditUnitOfWork
        lReport.DataSource = lReportCollection

        ' One QR generator in byte mode, with error correction level Q and an automatically chosen
        ' version, is shared by all four barcode controls of the report.
        Dim lQRCodeGenerator As New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        lQRCodeGenerator.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte
        lQRCodeGenerator.ErrorCorrectionLevel = DevExpress.XtraPrinting.BarCode.QRCodeErrorCorrectionLevel.Q
        lQRCodeGenerator.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.AutoVersion
        lReport.barCode1.Symbology = lQRCodeGenerator
        lReport.barCode2.Symbology = lQRCodeGenerator
        lReport.barCode3.Symbology = lQRCodeGenerator
        lReport.barCode4.Symbology = lQRCodeGenerator


        ' The False argument is passed to the ReportPrintTool constructor. The preview dialog is
        ' shown modally.
        Dim prnTool As New DevExpress.XtraReports.UI.ReportPrintTool(lReport, False)

        prnTool.ShowPreviewDialog()

    End Sub
End Class
