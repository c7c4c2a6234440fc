Option Strict Off
Imports XapiCti

''' <summary>
''' 014's call alerter (issue 20) on the XAPI exchange: the XAPI CTI stand-in (stubs/XapiCti) on 127.0.0.1 at a free port,
''' set as the settings page parCrmXapi keeps it (server, port, user, password).
''' </summary>
Public Class CrmXapiTesty

    ''' <summary>
    ''' Saved before the start (CrmTelefonTesty.PripravTelefon): the exchange XAPI at the stand-in's port. The stand-in rings
    ''' line 101 from the organisation's number; the main window's alert shows the number and the organisation.
    ''' </summary>
    <Fact>
    Public Sub PrichadzajuciHovor_NaPorteZNastaveni_UkazeOrganizaciu()
        Using cti As New XapiCtiServer("crm", "heslo", New Dictionary(Of String, String) From {{"101", "Recepcia"}}), s As New EcoSunStart()
            cti.Start()
            CrmTelefonTesty.PripravTelefon(s, Sub(g)
                                                  g.TypUstredne = eTypUstredne.XAPI
                                                  g.CrmXapiServer = "127.0.0.1"
                                                  g.CrmXapiPort = cti.Port.ToString()
                                                  g.CrmXapiUzivatel = "crm"
                                                  g.CrmXapiHeslo = "heslo"
                                              End Sub)
            Dim upozornenie As DevExpress.XtraBars.Alerter.AlertInfo = Nothing
            s.Spusti(
                Sub(okno)
                    Dim alert = okno.oXapiAlerter.XapiAlert
                    ' The exchange rings until the client has logged in on its line and the alert is up.
                    upozornenie = CrmOknaTesty.Cakaj(
                        Function()
                            cti.IncomingCall(101, "0486112233")
                            For i = 1 To 10
                                Application.DoEvents()
                                Threading.Thread.Sleep(50)
                            Next
                            Return alert.Shown.LastOrDefault(Function(a) a.Caption = "Zvonenie")
                        End Function)
                End Sub)
            Assert.NotNull(upozornenie)
            Assert.Contains("0486112233", upozornenie.Text)
            Assert.Contains("Agrofarma Hron s.r.o.", upozornenie.Text)
        End Using
    End Sub
End Class
