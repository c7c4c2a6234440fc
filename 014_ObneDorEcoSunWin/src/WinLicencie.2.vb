' Adds Windows Forms dialogs on top of the licence logic in DataLicencie. The constructor hands
' the licence record and organisation to the base and keeps the application window that every
' dialog here is built with. Each method opens a dialog and then copies what the user chose back,
' either into ByRef parameters or into WriteLic and ReadLic. The online activation path and
' PosliLicenciu send a request and record its id, and only PosliLicenciu commits that id through
' the WriteLic session.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.EswWebService

Partial Public Class WinLicencie
    Inherits DataLicencie


    Sub New(laplikaciawin As AplikaciaWinEcoSun, ltlic As tLicencie, ByRef lOrganizacia As tOrganizacia)
        MyBase.New(ltlic, lOrganizacia)
        oaplikaciawin = laplikaciawin
    End Sub


    ''' <summary>
    ''' Level 0 shows a warning and level 1 a notice. Any other level shows nothing.
    ''' </summary>
    Public Overrides Sub Informuj(vystraha As Integer, string1 As String, Optional string2 As String = "", Optional string3 As String = "")
        If vystraha = 0 Then
            Info.Vystraha(string1, string2, string3)
        ElseIf vystraha = 1 Then
            Info.Oznam(string1, string2, string3)
        End If
    End Sub

    ''' <summary>
    ''' ZiadostOid and IdZiadosti are cleared only when the dialog returns OK. They are filled only
    ''' when the web service reports Problem = 0, so a cancelled dialog leaves the caller's values
    ''' unchanged.
    ''' </summary>
    Public Sub OnlineAktivacia(ByRef ZiadostOid As String, ByRef IdZiadosti As String, LicencnyString As String)
        Dim lOnlineAktivacia As New OnlineAktivacia(oaplikaciawin, Me)

        If lOnlineAktivacia.ShowDialog() = DialogResult.OK Then
            ZiadostOid = String.Empty
            IdZiadosti = String.Empty

            Dim tICO As String = String.Empty
            ' The licence owner's IČO takes priority, and the configured organisation's IČO is the
            ' fallback. The request is refused if both are empty.
            If String.IsNullOrEmpty(WriteLic.LicenciaVlastnikICO) Then
                tICO = lNastavenaOrganizacia.ICO
            Else
                tICO = WriteLic.LicenciaVlastnikICO
            End If
            If String.IsNullOrEmpty(tICO) Then
                Info.Vystraha("Vaša firma nemá zadané IČO!", "Žiadosť o aktiváciu nie je možné odoslať.")
            Else
                ' Shows a wait form during the web call. Both result branches below close it again
                ' with the False call.
                SpolFun.WaitForStartApp(True, "PS", "Kontaktujem Web službu...", Nothing, Nothing, False)

                Dim Odpoved As sLicencieOdpoved = Nothing
                Dim lChyba As String = String.Empty
                Dim lUri As String = oaplikaciawin.AplikaciaData.SpolocneAppData.EswWebServiceUrl
                Try
                    Using lMon As New EswMonitor
                        lMon.Url = lUri
                        Dim xLic As New sLicencieX
                        ' Every field, including the dialog's phone, e-mail and reason values,
                        ' goes through dajPrec before it is placed in the request.
                        xLic.licencia = DataLicencie.dajPrec(LicencnyString)
                        xLic.lIco = DataLicencie.dajPrec(tICO)
                        xLic.ltele = DataLicencie.dajPrec(lOnlineAktivacia.BTextEdit1telefon.EditValue)
                        xLic.lMail = DataLicencie.dajPrec(lOnlineAktivacia.BTextEditEmail.EditValue)
                        xLic.ldovod = DataLicencie.dajPrec(lOnlineAktivacia.BTextEditDodvod.EditValue)
                        Odpoved = lMon.ZapisLicenciuNew(xLic)
                    End Using
                Catch ex As Exception
                    lChyba = "Chyba online aktivácie " & lUri & ".ZapisLicenciu" & vbCrLf & ex.Message
                End Try
                ' The error branch runs when the call threw or returned Nothing. In the second
                ' case lChyba is still empty, so the warning has no text.
                If (Odpoved Is Nothing) Or Not String.IsNullOrEmpty(lChyba) Then
                    SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                    Info.Vystraha(lChyba)
                Else
                    If Odpoved IsNot Nothing Then
                        ' A non-zero Problem is shown as an error with its ID. Zero means the
                        ' request was recorded, and its id and oid are passed back to the caller.
                        If Not Odpoved.Problem = 0 Then
                            Info.Vystraha(Odpoved.PopisProblemu, "", "ID chyby (" & Odpoved.Problem.ToString & ")")
                        Else
                            IdZiadosti = Odpoved.IdZiadosti
                            ZiadostOid = Odpoved.OidZiadosti
                            Info.Vystraha("Vaša žiadosť o aktiváciu bola zaevidovaná pod číslom " & IdZiadosti)
                        End If
                    End If
                    SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Resets ZadanyTypKluca to 0 before the dialog. ZadajKlucKontrola then receives lok (which
    ''' starts as False), the entered key text, and whether the dialog returned OK. The method
    ''' returns lok.
    ''' </summary>
    Public Overloads Function ZadajKluc() As Boolean
        Dim lok As Boolean = False

        Me.ZadanyTypKluca = 0
        Dim AktivaciaZadatKluc As New AktivaciaZadatKluc(oaplikaciawin, Me)

        Dim dg As DialogResult = AktivaciaZadatKluc.ShowDialog()
        MyBase.ZadajKlucKontrola(lok, AktivaciaZadatKluc.BMemoEditAK.Text, CBool(IIf(dg = Windows.Forms.DialogResult.OK, True, False)))
        Return lok
    End Function


    ''' <summary>
    ''' Shared, so the key info dialog can be shown without a licence instance.
    ''' </summary>
    Public Shared Sub AktivaciaOknoX(laplikaciawin As AplikaciaWinEcoSun)

        Dim lAktivacnyKlucInfo As New AktivacnyKlucInfo(laplikaciawin)

        lAktivacnyKlucInfo.ShowDialog()

    End Sub

    ''' <summary>
    ''' Returns the dialog result. AkuVybral receives the dialog's AkeMamKluce only on OK and 0
    ''' otherwise.
    ''' </summary>
    Public Overloads Function NacitajOdlozenuLicenciu(ByRef AkuVybral As eakyTypKlucaVyber, AkeMamKluce As eakyTypKlucaVyber,
                                                      pomlicLicenciePlny As tLicencie, pomlicLicenciecasovy As tLicencie) As DialogResult
        Dim NacOdlozenuLicenciu As New NacOdlozenuLicenciu(oaplikaciawin, Me, AkeMamKluce,
                                                         pomlicLicenciePlny, pomlicLicenciecasovy)
        NacitajOdlozenuLicenciu = NacOdlozenuLicenciu.ShowDialog()
        If NacitajOdlozenuLicenciu = Windows.Forms.DialogResult.OK Then
            AkuVybral = NacOdlozenuLicenciu.AkeMamKluce
        Else
            AkuVybral = 0
        End If
    End Function


    Public Sub PosliLicenciu()
        ' The dialog starts with the current licence string. Its result is not checked, so the
        ' request oid is read whether the user confirmed or cancelled.
        Dim AktivaciaPosliLicencie As New AktivaciaPosliLicencie(oaplikaciawin, Me) With {.LicencnyString = getLicString()}

        Dim dg As DialogResult = AktivaciaPosliLicencie.ShowDialog()

        Dim lZadajAKZiadostOid As String = AktivaciaPosliLicencie.ZiadostOid
        PosliLicenciuExtracted(AktivaciaPosliLicencie, lZadajAKZiadostOid)
    End Sub

    Private Sub PosliLicenciuExtracted(ZadajAK As AktivaciaPosliLicencie, lZadajAKZiadostOid As String)

        ' Nothing is stored when no request oid came back. Guid.Parse throws if the text is not a
        ' GUID.
        If Not String.IsNullOrEmpty(lZadajAKZiadostOid) Then
            ' The same timestamp, oid and id are copied to ReadLic so the two licence objects
            ' agree without a reload.
            Me.WriteLic.DatumCasZiadosti = Now()
            Me.OidZiadosti = lZadajAKZiadostOid
            Me.WriteLic.OidZiadosti = System.Guid.Parse(lZadajAKZiadostOid)
            Me.WriteLic.IdZiadosti = ZadajAK.IdZiadosti
            Me.ReadLic.DatumCasZiadosti = Me.WriteLic.DatumCasZiadosti
            Me.ReadLic.OidZiadosti = Me.WriteLic.OidZiadosti
            Me.ReadLic.IdZiadosti = Me.WriteLic.IdZiadosti
            ' Commits through the session that owns WriteLic. The cast throws if that session is
            ' not a UnitOfWorkSun.
            Dim uow As UnitOfWorkSun = CType(Me.WriteLic.Session, UnitOfWorkSun)
            uow.CommitChanges()
        End If
    End Sub


    Public Sub posliKluc()
        ' A key must be generated before it can be sent. Without one, only a notice is shown.
        If String.IsNullOrEmpty(LicencnyKluc) Then
            Informuj(1, "Vygenerujte aktivačný kľúč", "", "")
        Else
            Dim AktivaciaPosliKluc As New AktivaciaPosliKluc(oaplikaciawin, Me)
            Dim dg As DialogResult = AktivaciaPosliKluc.ShowDialog()
        End If

    End Sub

    Public Overrides Sub WebOdpovedExtracted(ByRef lInfoZadajText As String)
        ' The text the user enters is passed back through the ByRef parameter.
        Info.ZadajText("Zadajte odpoveď", "Odpoveď na webovú aktiváciu", lInfoZadajText, "", False)
    End Sub
End Class
