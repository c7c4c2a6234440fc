' Bridges licence handling in the base licence class to the Windows UI: it shows activation
' dialogs, reports messages and pushes the user's input back to the base class. Online activation
' reads the entered contact fields, sends them with the licence string and company ID to the web
' service, and returns the request ID and OID through ByRef arguments. Sending a licence stores
' the returned request OID, ID and time on both the write and read licence records and then
' commits the session. Each method opens a modal dialog and waits for it before acting on its
' result.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class WinLicencie : Inherits DataLicencie
    Public Sub New(ByVal laplikaciawin As AplikaciaWinEcoSun, ByVal ltlic As tLicencie, ByRef lOrganizacia As tOrganizacia) 'as unitOfwork
        ' The licence record and organization go to the base class; the Windows application object
        ' is kept for the dialogs opened later.
        MyBase.New(ltlic, lOrganizacia)
        oaplikaciawin = laplikaciawin

    End Sub

    ''' <summary>
    ''' Only 0 (warning) and 1 (notice) show anything; any other level is ignored without a message.
    ''' </summary>
    Overrides Sub Informuj(ByVal vystraha As Integer, ByVal string1 As String, Optional ByVal string2 As String = "", Optional ByVal string3 As String = "")
        If vystraha = 0 Then
            Call ObneDor.Fw.Win.Info.Vystraha(string1, string2, string3)
        ElseIf vystraha = 1 Then
            Call ObneDor.Fw.Win.Info.Oznam(string1, string2, string3)
        End If
    End Sub


    ''' <summary>
    ''' Both ByRef outputs are cleared only after the dialog returns OK and are filled only when the
    ''' service reports no problem. On cancel the caller's values stay as they were.
    ''' </summary>
    Sub OnlineAktivacia(ByRef ZiadostOid As String, ByRef IdZiadosti As String, LicencnyString As String)
        Dim fx As New OnlineAktivacia(oaplikaciawin, Me)
        If fx.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ZiadostOid = String.Empty
            IdZiadosti = String.Empty
            Dim ulicZod As String = String.Empty
            ' The licence owner's ID takes priority; the configured organization's ID is used only
            ' when the owner has none.
            If String.IsNullOrEmpty(Me.WriteLic.LicenciaVlastnikICO) Then
                ulicZod = lNastavenaOrganizacia.ICO
            Else
                ulicZod = Me.WriteLic.LicenciaVlastnikICO
            End If
            If String.IsNullOrEmpty(ulicZod) Then
                Info.Vystraha("Vaša firma nemá zadané IČO!", "Žiadosť o aktiváciu nie je možné odoslať.")
                Return
            Else


                ' The wait screen is opened here and closed on both the error path and the
                ' response path below.
                Call SpolFun.WaitForStartApp(True, "PS", "Kontaktujem Web službu...", Nothing, Nothing, False)

                Dim webSluzbaError As String = String.Empty

                Dim odpoved As EswWebService.sLicencieOdpoved = Nothing
                Dim URL = oaplikaciawin.AplikaciaData.SpolocneAppData.EswWebServiceUrl
                ' A failed call is captured as text instead of being thrown, so the failure shows
                ' up as a warning below.
                Try
                    Using svc As New EswWebService.EswMonitor
                        svc.Url = URL
                        Dim lic As New EswWebService.sLicencieX
                        lic.licencia = dajPrec(LicencnyString)
                        lic.lIco = dajPrec(ulicZod)
                        lic.ltele = dajPrec(fx.BTextEdit1telefon.EditValue)
                        lic.lMail = dajPrec(fx.BTextEditEmail.EditValue)
                        lic.ldovod = dajPrec(fx.BTextEditDodvod.EditValue)
                        odpoved = svc.ZapisLicenciuNew(lic)
                    End Using
                Catch ex As Exception
                    webSluzbaError = "Chyba online aktivácie " & URL & ".ZapisLicenciu" & vbCrLf & ex.Message
                End Try

                ' A missing response is treated the same as a caught exception.
                If odpoved Is Nothing Or Not String.IsNullOrEmpty(webSluzbaError) Then
                    Call SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                    Call Info.Vystraha(webSluzbaError) 'Chyba aktivácie (Info)
                Else
                    ' A problem code other than None is shown with its description and code, and
                    ' the request fields stay empty.
                    If odpoved IsNot Nothing AndAlso odpoved.Problem <> EswWebService.enProblem.None Then
                        Call Info.Vystraha(odpoved.PopisProblemu, String.Empty, "ID chyby (" & odpoved.Problem.ToString & ")")
                    Else
                        IdZiadosti = odpoved.IdZiadosti
                        ZiadostOid = odpoved.OidZiadosti
                        Call Info.Vystraha("Vaša žiadosť o aktiváciu bola zaevidovaná pod číslom " & IdZiadosti)
                    End If
                    Call SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                End If
            End If
        End If
    End Sub
    Function ZadajKluc() As Boolean
        Dim vrat As Boolean = False
        ' The key type is reset to invalid before the dialog opens, so a cancelled or rejected
        ' entry does not keep an earlier type.
        ZadanyTypKluca = (eAkyJeKluc.Neplatny) 'neplatny
        Dim fx As New AktivaciaZadatKluc(oaplikaciawin, Me)
        Dim lret = fx.ShowDialog()
        ' The typed key is passed even on cancel; the third argument tells the base check whether
        ' OK was pressed. The function returns vrat, which starts as False.
        MyBase.ZadajKlucKontrola(vrat, fx.BMemoEditAK.Text, CBool(IIf(lret = System.Windows.Forms.DialogResult.OK, True, False)))
        Return vrat
    End Function
    Shared Sub AktivaciaOknoX(ByVal laplikaciawin As AplikaciaWinEcoSun)
        Dim infoForm = New AktivacnyKlucInfo(laplikaciawin)
        Call infoForm.ShowDialog()
    End Sub
    Overloads Function NacitajOdlozenuLicenciu(ByRef AkuVybral As eakyTypKlucaVyber, ByVal AkeMamKluce As eakyTypKlucaVyber, ByVal pomlicLicenciePlny As tLicencie, ByVal pomlicLicenciecasovy As tLicencie) As DialogResult
        Dim fx As New NacOdlozenuLicenciu(oaplikaciawin, Me, AkeMamKluce, pomlicLicenciePlny, pomlicLicenciecasovy)
        Dim odpoved = fx.ShowDialog()
        ' Any result other than OK is reported as Ziaden, whatever the dialog held.
        If odpoved = System.Windows.Forms.DialogResult.OK Then
            AkuVybral = fx.AkeMamKluce
        Else
            AkuVybral = eakyTypKlucaVyber.Ziaden
        End If
        Return odpoved
    End Function
    Public Sub PosliLicenciu()
        ' The dialog gets the current licence string; the request OID is read only after it
        ' closes.
        Dim ZadajAK = New AktivaciaPosliLicencie(oaplikaciawin, Me) With {.LicencnyString = MyBase.getLicString}
        ZadajAK.ShowDialog()
        Dim lZadajAKZiadostOid As String = ZadajAK.ZiadostOid
        PosliLicenciuExtracted(ZadajAK, lZadajAKZiadostOid)
    End Sub

    Sub PosliLicenciuExtracted(ZadajAK As AktivaciaPosliLicencie, ByVal lZadajAKZiadostOid As String)
        ' An empty OID means no request was registered, so nothing is stored or committed.
        If Not String.IsNullOrEmpty(lZadajAKZiadostOid) Then
            MyBase.WriteLic.DatumCasZiadosti = Now()
            OidZiadosti = lZadajAKZiadostOid
            ' Guid.Parse throws if the dialog returned text that is not a GUID, so nothing is
            ' committed in that case.
            MyBase.WriteLic.OidZiadosti = Guid.Parse(lZadajAKZiadostOid)
            MyBase.WriteLic.IdZiadosti = ZadajAK.IdZiadosti
            ' The read record is given the same values so both records agree without being
            ' reloaded.
            MyBase.ReadLic.DatumCasZiadosti = MyBase.WriteLic.DatumCasZiadosti
            MyBase.ReadLic.OidZiadosti = MyBase.WriteLic.OidZiadosti
            MyBase.ReadLic.IdZiadosti = MyBase.WriteLic.IdZiadosti
            CType(MyBase.WriteLic.Session, UnitOfWorkSun).CommitChanges()
        End If
    End Sub

    Public Sub posliKluc()

        ' A key must already exist before the send dialog can be opened.
        If String.IsNullOrEmpty(MyBase.LicencnyKluc) Then
            Call Informuj(1, "Vygenerujte aktivačný kľúč", "", "")
        Else
            Dim fx As New AktivaciaPosliKluc(oaplikaciawin, Me)
            Dim dialogres = fx.ShowDialog
        End If
    End Sub

    Overrides Sub WebOdpovedExtracted(ByRef lInfoZadajText As String)
        ' The reply is typed by the user into the ByRef string.
        Call ObneDor.Fw.Win.Info.ZadajText("Zadajte odpoveď", "Odpoveď na webovú aktiváciu", lInfoZadajText, "", False)
    End Sub
End Class
