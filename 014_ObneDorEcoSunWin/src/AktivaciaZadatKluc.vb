' Collects a license activation key into a memo editor. The key can be pasted from the clipboard,
' read from a .SunKey file, taken from the online activation dialog, or fetched from the license
' web service by checking an earlier activation request. Every source ends in PreverTextKluca,
' which enables OK only while the memo holds text. The paths that obtain a key from the online
' dialog or the web service close the form with OK on their own once that happens. All request
' data lives in the license object passed to the constructor, and the form writes request ids,
' OIDs and the web-check date back into its WriteLic part.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data


Public Class AktivaciaZadatKluc
    Inherits bXtraForm
    ''' <summary>
    ''' License object supplied by the caller and also handed on to the online dialog, so any
    ''' changes either form makes to it are seen by both and by the caller.
    ''' </summary>
    Private oText_XML As WinLicencie

    ''' <summary>
    ''' Filled by the OnlineAktivacia call in VyziadajZiadost. skusZiadostPoriesit resets it and
    ''' sets it to "OK" only when the service returned a key.
    ''' </summary>
    Public ZiadostOid As String = String.Empty
    Public IdZiadosti As String = String.Empty
    ''' <summary>
    ''' The button that asks the web service for the key starts disabled when the license object
    ''' holds no request OID.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lText_XML As WinLicencie)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        oText_XML = lText_XML
        BTextEdit1.Text = oText_XML.WriteLic.IdZiadosti

        BTextEditDwK.EditValue = oText_XML.WriteLic.DatumWebKontroly
        If String.IsNullOrEmpty(oText_XML.OidZiadosti) Then
            BSimpleButton2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The tooltip is rebuilt from PripravString of the memo text with HTML allowed. With an empty
    ''' memo nothing is set up, so any earlier tooltip stays.
    ''' </summary>
    Private Sub BMemoEditLicencie_Click(sender As Object, e As EventArgs) Handles BMemoEditAK.Click
        If Me.oText_XML IsNot Nothing Then
            If Not String.IsNullOrEmpty(BMemoEditAK.Text) Then
                Dim lSuperToolTipSetupArgs1 As New DevExpress.Utils.SuperToolTipSetupArgs
                lSuperToolTipSetupArgs1.Contents.Text = Me.oText_XML.PripravString(BMemoEditAK.Text)
                lSuperToolTipSetupArgs1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.True
                Me.BMemoEditAK.SuperTip.Setup(lSuperToolTipSetupArgs1)
                Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shared OK exit, used by the OK button and by every path that closes the form automatically
    ''' after a key arrives.
    ''' </summary>
    Private Sub ZavriOKFolmular()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ZavriOKFolmular()
    End Sub

    Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The memo is replaced only when the clipboard holds text. The OK state is re-evaluated either
    ''' way.
    ''' </summary>
    Private Sub PastFromClipboard()
        If Windows.Forms.Clipboard.ContainsText Then
            BMemoEditAK.Text = Windows.Forms.Clipboard.GetText
        End If
        PreverTextKluca()
    End Sub
    Private Sub BMemoEditAK_DoubleClick(sender As Object, e As EventArgs) Handles BMemoEditAK.DoubleClick
        PastFromClipboard()
    End Sub
    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        PastFromClipboard()
    End Sub
    ''' <summary>
    ''' Returns the whole file content as read, or an empty string when the dialog is cancelled or
    ''' the chosen file does not exist.
    ''' </summary>
    Private Function ReadKeyFrom() As String
        ReadKeyFrom = String.Empty
        Dim FileDialog As New OpenFileDialog()
        With FileDialog
            .Title = "Vyberte cestu odkiaľ sa má načítať súbor " & DataLicencie.SunkeyFileName
            .InitialDirectory = "C:\"
            .Filter = "File(*.SunKey)|*.SunKey"
            .FileName = DataLicencie.SunkeyFileName
            .FilterIndex = 2
            .RestoreDirectory = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim sFile As String = .FileName
                If My.Computer.FileSystem.FileExists(sFile) Then
                    Dim reader As New System.IO.StreamReader(sFile)
                    ReadKeyFrom = reader.ReadToEnd
                    reader.Close()
                    reader.Dispose()
                    Info.Oznam("Licenčný kľúč načítaný zo súboru " & .FileName)
                End If
            End If
        End With
    End Function
    ''' <summary>
    ''' An empty result from ReadKeyFrom, for example after a cancelled dialog, clears any text
    ''' already in the memo and so disables OK.
    ''' </summary>
    Private Sub BSimpleButtonReadLic_Click(sender As Object, e As EventArgs) Handles BSimpleButtonReadLic.Click
        Dim lAktivacnyText As String = String.Empty
        lAktivacnyText = ReadKeyFrom()
        BMemoEditAK.Text = lAktivacnyText
        PreverTextKluca()
    End Sub
    ''' <summary>
    ''' The only rule for OK is non-empty memo text, and the content itself is not validated here.
    ''' It runs on Load, on every edit, and after each key source, so the button always follows the
    ''' memo.
    ''' </summary>
    Private Sub PreverTextKluca()
        If String.IsNullOrEmpty(BMemoEditAK.Text) Then
            BSimpleButtonOK.Enabled = False
        Else
            BSimpleButtonOK.Enabled = True
        End If
    End Sub
    Private Sub AktivaciaZadatKluc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PreverTextKluca()
    End Sub

    ''' <summary>
    ''' Ctrl+V is handled here only while the memo is read-only. When it is editable, the editor's
    ''' own paste applies and EditValueChanged updates OK.
    ''' </summary>
    Private Sub BMemoEditAK_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) Handles BMemoEditAK.KeyDown
        If BMemoEditAK.Properties.ReadOnly Then
            If e.KeyCode = Windows.Forms.Keys.V AndAlso e.Control Then
                PastFromClipboard()
            End If
        End If
    End Sub

    Private Sub BMemoEditAK_EditValueChanged(sender As Object, e As EventArgs) Handles BMemoEditAK.EditValueChanged
        PreverTextKluca()
    End Sub

    ''' <summary>
    ''' Only an OK result copies the online dialog's memo into this one. Because the close check
    ''' looks only at the memo, a memo that already held text closes this form with OK even when the
    ''' online dialog was cancelled.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim lOnlineAK As New OnlineAktivacnyKluc(Me.AplikaciaWin, oText_XML)
        Dim lDialogResult As Windows.Forms.DialogResult = lOnlineAK.ShowDialog()
        If lDialogResult = Windows.Forms.DialogResult.OK Then
            BMemoEditAK.Text = lOnlineAK.BMemoEditAK.Text
        End If
        PreverTextKluca()
        If BSimpleButtonOK.Enabled Then ZavriOKFolmular()
    End Sub
    ''' <summary>
    ''' Sends a new activation request using the prepared license string. Whatever the two public
    ''' fields hold after the call is then shown and copied into WriteLic. The OID is stored only
    ''' when non-empty, and Guid.Parse throws if it is not in GUID format.
    ''' </summary>
    Private Sub VyziadajZiadost()
        Dim lLicString As String = DataLicencie.dajPrec(oText_XML.getLicString)
        oText_XML.OnlineAktivacia(ZiadostOid, IdZiadosti, lLicString)
        BTextEdit1.Text = IdZiadosti
        oText_XML.WriteLic.IdZiadosti = IdZiadosti
        If Not String.IsNullOrEmpty(ZiadostOid) Then
            oText_XML.WriteLic.OidZiadosti = Guid.Parse(ZiadostOid)
            oText_XML.OidZiadosti = ZiadostOid
        End If
    End Sub
    ''' <summary>
    ''' The ICO comes from the license owner, falling back to the configured organization. Without
    ''' either, nothing is sent.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Dim lIcoPreKoho As String = String.Empty
        If String.IsNullOrEmpty(oText_XML.WriteLic.LicenciaVlastnikICO) Then
            lIcoPreKoho = oText_XML.lNastavenaOrganizacia.ICO
        Else
            lIcoPreKoho = oText_XML.WriteLic.LicenciaVlastnikICO
        End If
        If String.IsNullOrEmpty(lIcoPreKoho) Then
            Info.Vystraha("Nie je zadané IČO vlastnej organizácie!")
            Exit Sub
        End If
        Dim lLicString As String = DataLicencie.dajPrec(oText_XML.getLicString)
        Dim lEswWebServiceUrl As String = AplikaciaData.SpolocneAppData.EswWebServiceUrl
        Dim lKluc As Fw.Data.EswWebService.sKlucOdpoved = Nothing
        Dim lError As String = String.Empty
        ' The request carries the stored request id, the OID as text (the empty GUID when none is
        ' stored), the license string, the ICO and the current time. Any exception is logged and
        ' turned into warning text.
        Try
            Using lKontrola As New Fw.Data.EswWebService.EswMonitor
                Dim lDatovyBod As New Fw.Data.EswWebService.sKlucX
                lDatovyBod.IdZiadosti = oText_XML.WriteLic.IdZiadosti
                lDatovyBod.OidZiadosti = oText_XML.WriteLic.OidZiadosti.ToString
                lDatovyBod.LicString = lLicString
                lDatovyBod.IcoPreKoho = lIcoPreKoho
                lDatovyBod.Datum = Now
                lKontrola.Url = lEswWebServiceUrl
                lKluc = lKontrola.GetLicencnyKlucOver(lDatovyBod)
            End Using
        Catch ex As Exception
            Fw.Data.GlobalDataError.WriteErrorLog(ex, Me.AplikaciaData)
            lError = "Chyba online preverovania " & lEswWebServiceUrl & ".GetLicencnyKluc" & vbCrLf & ex.Message
        End Try
        ' A transport failure or a missing reply ends the handler before the Problem code is read.
        If lKluc Is Nothing Or Not String.IsNullOrEmpty(lError) Then
            Info.Vystraha(lError)
            Exit Sub
        End If
        If lKluc IsNot Nothing Then
            ' A non-zero Problem shows the server's description together with its code, and the
            ' memo is left unchanged.
            If Not lKluc.Problem = 0 Then
                Info.Vystraha(lKluc.PopisProblemu, "ID chyby (" & lKluc.Problem.ToString & ")")
            Else
                Dim lSkusZistitZiadost As Boolean = False
                If Not String.IsNullOrEmpty(lKluc.IdKluca) Then
                    ' A key counts as new only when it differs from the current AktivacnyKluc. An
                    ' identical key or an empty IdKluca falls through to the request lookup below.
                    If Not lKluc.IdKluca = oText_XML.AktivacnyKluc Then ' tým že máme volať väčšinou z modálneho okna to prerušíme touto cestou
                        Info.Oznam("Vašej licencii bol pridelený aktivačný kľúč: " & vbCrLf & lKluc.IdKluca)
                        BMemoEditAK.Text = lKluc.IdKluca
                        BMemoEditAK.Refresh()
                        BSimpleButtonOK.Enabled = True
                        ' A request the server reports as handled is forgotten, in WriteLic and in
                        ' the license object, so later checks no longer query it.
                        If lKluc.jeVybavenaZiadost Then
                            oText_XML.WriteLic.OidZiadosti = Guid.Empty
                            oText_XML.WriteLic.IdZiadosti = String.Empty
                            oText_XML.OidZiadosti = Nothing
                        End If
                        PreverTextKluca()
                        If BSimpleButtonOK.Enabled Then ZavriOKFolmular()
                    Else
                        lSkusZistitZiadost = True
                    End If
                Else
                    lSkusZistitZiadost = True
                End If
                ' Without a stored OID there is no request to ask about, so only a warning is
                ' shown.
                If lSkusZistitZiadost Then
                    If String.IsNullOrEmpty(oText_XML.OidZiadosti) Then
                        Info.Vystraha("Aktivačný kľúč nebol pridelený", "Skúste poslať novú žiadosť o pridelenie kľúča alebo kontaktujte ObneDor na t.č. 000/5550100")
                    Else
                        ' skús to žiadosťou vyriešiť
                        skusZiadostPoriesit(lIcoPreKoho)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Queries the service for the state of the stored request under a wait screen. Every path past
    ''' the OID check hides the wait screen, re-evaluates OK and closes the form when the memo holds
    ''' a key.
    ''' </summary>
    Private Sub skusZiadostPoriesit(ByVal IcoPreKohoChcem As String)
        ZiadostOid = String.Empty
        If String.IsNullOrEmpty(oText_XML.OidZiadosti) Then Exit Sub ' ak nie je OID nie je žiadost

        Dim lError As String = String.Empty
        Dim lInfoLine As String = String.Empty
        SpolFun.WaitForStartApp(True, "PS", "Kontaktujem službu online aktivácie...", Nothing, Nothing, False)
        Dim lEswWebServiceUrl As String = AplikaciaData.SpolocneAppData.EswWebServiceUrl
        Dim lOdpoved As New Fw.Data.EswWebService.sLicencieOdpoved
        Try
            Using lKluc As New Fw.Data.EswWebService.EswMonitor
                lKluc.Url = lEswWebServiceUrl
                Dim lDataX As New Fw.Data.EswWebService.sLicencieX
                lDataX.lIco = IcoPreKohoChcem
                lDataX.OidZiadosti = oText_XML.OidZiadosti
                lOdpoved = lKluc.VyziadajLicenciuNew(lDataX)
            End Using
        Catch ex As Exception
            lError = "Chyba služby online aktivácie " & lEswWebServiceUrl & ".VyziadajLicenciuNew" & vbCrLf & ex.Message
        End Try
        lInfoLine = "Číslo žiadosti:" & oText_XML.WriteLic.IdZiadosti
        ' An exception leaves lOdpoved as the empty instance created above, so the error text is
        ' what routes this case to the warning.
        If lOdpoved Is Nothing Or Not String.IsNullOrEmpty(lError) Then
            Info.Vystraha(lError)
        Else
            If lOdpoved IsNot Nothing Then
                ' The memo is cleared here so that PreverTextKluca disables OK at the end and the
                ' form stays open.
                If Not lOdpoved.Problem = 0 Then
                    Info.Vystraha(lOdpoved.PopisProblemu, String.Empty, "ID chyby (" & lOdpoved.Problem.ToString & ")")
                    BMemoEditAK.Text = String.Empty ' aby sme sa nedostali do cyklu
                    Info.Vystraha("Vaša žiadosť o aktiváciu ešte nie je vybavená.", lInfoLine)
                Else
                    ' A returned key goes into the memo, which makes the final check close the
                    ' form with OK. Otherwise the memo is cleared, and the operator's reply is
                    ' preferred over PopisInfo when one is present.
                    If lOdpoved.mamKluc Then
                        BMemoEditAK.Text = lOdpoved.AktivacnyKluc
                        Info.Oznam("Vaša žiadosť č." & oText_XML.WriteLic.IdZiadosti & " bola vybavená.",
                                   "Aktivačný kľúč: ", lOdpoved.AktivacnyKluc)
                        ZiadostOid = "OK"
                        BMemoEditAK.Refresh()
                    Else
                        BMemoEditAK.Text = String.Empty
                        If Not String.IsNullOrEmpty(lOdpoved.odpoved) Then
                            Info.Oznam({"Odpoveď na žiadosť o aktiváciu:", lInfoLine, String.Empty, "Info od operátora:", lOdpoved.odpoved})
                        Else
                            Info.Oznam({"Odpoveď na žiadosť o aktiváciu:", lInfoLine, String.Empty, lOdpoved.PopisInfo})
                        End If
                    End If
                End If
            End If
        End If
        ' The wait screen is hidden before the OK check, so it is also gone when the form closes.
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        PreverTextKluca()
        If BSimpleButtonOK.Enabled Then ZavriOKFolmular()
    End Sub
    Private Sub BSimpleButton4_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton4.Click
        VyziadajZiadost()
    End Sub

    ''' <summary>
    ''' The date editor's value is written back on every close, whether OK or Cancel.
    ''' </summary>
    Private Sub AktivaciaZadatKluc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        oText_XML.WriteLic.DatumWebKontroly = CDate(BTextEditDwK.EditValue)
    End Sub

    ''' <summary>
    ''' A Ctrl plus double-click on this layout item unlocks the normally read-only web-check date
    ''' and focuses it.
    ''' </summary>
    Private Sub LayoutControlItem11_DoubleClick(sender As Object, e As EventArgs) Handles LayoutControlItem11.DoubleClick
        If Windows.Forms.Control.ModifierKeys.HasFlag(Windows.Forms.Keys.Control) Then
            BTextEditDwK.Properties.ReadOnly = False
            BTextEditDwK.Select()
        End If
    End Sub
    ''' <summary>
    ''' When the stored layout's version differs from the control's current LayoutVersion, the
    ''' default layout is restored and saved customizations are dropped.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim lLayoutVersion As String = CType(sender, bLayoutControl).LayoutVersion
        If e.PreviousVersion <> lLayoutVersion Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub
End Class
