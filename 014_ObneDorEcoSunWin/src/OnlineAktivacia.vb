' Dialog for online license activation: it shows the license text from the WinLicencie object,
' prefills phone, e-mail and owner IČO from the loaded organization, and requires phone and e-mail
' before closing with OK. The organization link opens its edit window and then refreshes the
' fields. A separate button sends the IČO to the ESW web service to check whether it is
' registered. The WinLicencie object passed in the constructor is kept in oText_XML and read by
' every handler.
Imports ObneDor.Fw.Win

Public Class OnlineAktivacia
    Inherits ObneDor.Fw.Win.bXtraForm
    Private oText_XML As WinLicencie

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lText_XML As WinLicencie)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        oText_XML = lText_XML

        ' oText_XML must be assigned before this call, because ObnovOrganizaciu reads the loaded
        ' license data through it.
        ObnovOrganizaciu()
        BMemoEditLicencie.Text = oText_XML.getLicString

    End Sub

    ' Preveri neprazdnost polozky BText
    Private Function PreverPrazdno(ByVal sender As Object, ByVal hlaska As String) As Boolean

        ' The result stays False unless the value is non-null and its text is non-empty, so both
        ' Nothing and "" fail the check.
        Dim lOK As Boolean = False
        If (TryCast(sender, bTextEdit)).EditValue Is Nothing Then
        Else
            Dim lTextEditValue As String = (TryCast(sender, bTextEdit)).EditValue.ToString
            If Not String.IsNullOrEmpty(lTextEditValue) Then
                lOK = True
            End If
        End If
        ' On failure the caller's message is shown and focus moves to the offending editor so the
        ' user can fill it in straight away.
        If Not lOK Then
            ObneDor.Fw.Win.Info.Vystraha(hlaska)
            CType(sender, bTextEdit).Focus()
        End If
        Return lOK

    End Function

    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click

        ' Phone is checked before e-mail, and Exit Sub stops at the first empty field, so at most
        ' one warning appears per click.
        If Not PreverPrazdno(BTextEdit1telefon, "Zadajte Vaše telefónne číslo") Then Exit Sub
        If Not PreverPrazdno(BTextEditEmail, "Zadajte Váš e-mail") Then Exit Sub
        DialogResult = Windows.Forms.DialogResult.OK
        Close()

    End Sub

    Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub BLinkLabelOrg_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelOrg.LinkClicked
        If Not oText_XML.oNacitaneDataLic.Organizacia Is Nothing Then
            ObneDor.Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(oText_XML.oNacitaneDataLic.Organizacia,
                                      Nothing, AplikaciaWin, Nothing,
                                      ObneDor.Fw.Win.EditMod.Edit, GetType(ObneDor.EcoSun.Data.tOrganizacia), Nothing, "", Nothing, Nothing, Nothing, True)
            ' Reload picks up changes saved in the edit window, and ObnovOrganizaciu then copies
            ' them into the label and editors.
            oText_XML.oNacitaneDataLic.Organizacia.Reload()
            ObnovOrganizaciu()
        End If
    End Sub

    Private Sub ObnovOrganizaciu()
        If Not oText_XML.oNacitaneDataLic Is Nothing Then
            BLinkLabelOrg.Text = oText_XML.oNacitaneDataLic.Organizacia.Nazov & " (" & oText_XML.oNacitaneDataLic.Organizacia.ICO & ")"

            ' Phone prefers the landline and falls back to the mobile number. If neither exists,
            ' the editor keeps its current value.
            If Not oText_XML.oNacitaneDataLic.Organizacia.Telefon Is Nothing Then
                BTextEdit1telefon.EditValue = oText_XML.oNacitaneDataLic.Organizacia.Telefon.Cislo
            Else
                If Not oText_XML.oNacitaneDataLic.Organizacia.Mobil Is Nothing Then
                    BTextEdit1telefon.EditValue = oText_XML.oNacitaneDataLic.Organizacia.Mobil.Cislo
                End If
            End If
            If Not oText_XML.oNacitaneDataLic.Organizacia.Mail Is Nothing Then
                BTextEditEmail.EditValue = oText_XML.oNacitaneDataLic.Organizacia.Mail.Cislo
            End If
            If Not oText_XML.oNacitaneDataLic.Organizacia.Mail Is Nothing Then
                BTextEditIcoVlastnikaLicencie.EditValue = oText_XML.WriteLic.LicenciaVlastnikICO
            End If
        End If
    End Sub

    Private Sub BSimpleButtonAKMail_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAKMail.Click
        Dim ChybovaHlaska As String = String.Empty
        Dim ico As String = String.Empty
        ' The license owner's IČO wins. For example, with an empty owner IČO and organization IČO
        ' "X", "X" is sent.
        If String.IsNullOrEmpty(oText_XML.WriteLic.LicenciaVlastnikICO) Then
            ico = oText_XML.lNastavenaOrganizacia.ICO
        Else
            ico = oText_XML.WriteLic.LicenciaVlastnikICO
        End If
        If String.IsNullOrEmpty(ico) Then
            ObneDor.Fw.Win.Info.Vystraha("Vaša firma nemá zadané IČO!", "Žiadosť o aktiváciu nie je možné odoslať.")
            Exit Sub
        End If

        Dim oOdpoved As ObneDor.Fw.Data.EswWebService.sRegistraciaOdpoved = New ObneDor.Fw.Data.EswWebService.sRegistraciaOdpoved
        Dim lEswWebServiceUrl As String = AplikaciaData.SpolocneAppData.EswWebServiceUrl
        Try
            Using lMonitor As New ObneDor.Fw.Data.EswWebService.EswMonitor
                Dim lRegistracia As New ObneDor.Fw.Data.EswWebService.sRegistraciaX
                lMonitor.Url = lEswWebServiceUrl
                ' The IČO passes through AktivaciaPosliLicencie.dajPrec before it goes into the
                ' request.
                lRegistracia.lIco = AktivaciaPosliLicencie.dajPrec(ico)
                oOdpoved = lMonitor.ZistiRegistraciuNew(lRegistracia)
            End Using
        Catch ex As Exception
            ' Any exception is logged and turned into a message containing the service URL, so the
            ' check below reports it instead of a response.
            ObneDor.Fw.Data.GlobalDataError.WriteErrorLog(ex, AplikaciaData)
            ChybovaHlaska = "Chyba online preverovania " & lEswWebServiceUrl & ".ZistiRegistraciu" & vbCrLf & ex.Message
        End Try

        If oOdpoved Is Nothing Or Not String.IsNullOrEmpty(ChybovaHlaska) Then
            ObneDor.Fw.Win.Info.Vystraha(ChybovaHlaska)
            Exit Sub
        End If

        If Not oOdpoved Is Nothing Then
            ' A non-zero Problem code means the service reported an error; its description is
            ' shown together with the code as the error ID.
            If oOdpoved.Problem <> 0 Then
                ObneDor.Fw.Win.Info.Vystraha(oOdpoved.PopisProblemu, String.Empty, "ID chyby (" & oOdpoved.Problem.ToString & ")")
            Else
                ' With no problem, lMamFirmu decides between reporting the registered name and ID
                ' and warning that the IČO is unknown.
                If oOdpoved.lMamFirmu Then ' overovacia funkcia vratila uspesnost
                    ObneDor.Fw.Win.Info.Oznam("V databáze firmy ObneDor je IČO registrované pod názovm ", oOdpoved.lNazov, "ID:" & oOdpoved.lID)
                Else
                    ObneDor.Fw.Win.Info.Vystraha("V databáze firmy ObneDor nie je toto IČO registrované", oOdpoved.odpoved)
                End If
            End If
        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' Opens the configured ESW web service URL through NavigateWebURL, passing "default" as
        ' the second argument.
        ObneDor.Fw.Win.SpolFun.NavigateWebURL(AplikaciaData.SpolocneAppData.EswWebServiceUrl, "default")
    End Sub

End Class
