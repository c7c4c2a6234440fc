Option Strict Off
Imports System.Net
Imports WebServers.StandIn

''' <summary>
''' 014's SMS gateway (issue 20): the system SMS gateway BulkGate, set up on its settings page (parSmsBrana with its
''' draft SmsBulkGateNavrh) and tried with a test SMS, which the framework (018 SmsBulkGate) sends to the gateway's
''' address written in the code; the process's proxy setting points it at the stand-in on 127.0.0.1.
''' </summary>
Public Class CrmSmsTesty

    ''' <summary>
    ''' System -> Nastavenia, the tree's "SMS brána": the user ticks Povolené, enters the application ID and token, a
    ''' number and a text, presses the test-SMS button (btnSkusobnaSms), then OK. The stand-in receives the text for the number in
    ''' international form, the program says the gateway accepted it and writes it to its SMS log, and the settings
    ''' hold the account.
    ''' </summary>
    <Fact>
    Public Sub SmsBrana_SkusobnaSms_BranaPrijmeANastavenieSaUlozi()
        Dim brana As New BulkGateServer()
        brana.RegisterApp(4711, "tajny-token")
        Dim povodnyProxy = WebRequest.DefaultWebProxy
        Dim hlasky As New List(Of String)
        Using s As New EcoSunStart(), proxy As New LoopbackProxy(brana)
            Environment.SetEnvironmentVariable("https_proxy", proxy.Address.ToString())
            WebRequest.DefaultWebProxy = New WebProxy(proxy.Address)
            Try
                Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                    s.Spusti(
                        Sub(okno)
                            Using KedSaOtvori(Of frmParametre)(
                                Sub(f)
                                    Dim strom = Prvok(Of DevExpress.XtraTreeList.TreeList)(f, "TreeListSimpleParametreEcoSun")
                                    strom.SetFocusedNode(strom.FindNode(Function(n) n.Tag IsNot Nothing AndAlso n.Tag.Index = 1371))
                                    Application.DoEvents()
                                    Dim strana = CrmOknaTesty.Vsetky(f).OfType(Of parSmsBrana)().First()
                                    CrmOknaTesty.Zadaj(strana, "chkPovolene", True)
                                    CrmOknaTesty.Zadaj(strana, "txtIdAplikacie", "4711")
                                    CrmOknaTesty.Zadaj(strana, "txtToken", "tajny-token")
                                    CrmOknaTesty.Zadaj(strana, "txtCislo", "0905 123 456")
                                    CrmOknaTesty.Zadaj(strana, "txtTextSms", "Objednávka je pripravená")
                                    Dim pocet = s.Hlasky.Count
                                    DirectCast(strana.Controls.Find("btnSkusobnaSms", True).First(), Button).PerformClick()
                                    CrmOknaTesty.Cakaj(Function() If(s.Hlasky.Count > pocet, "ano", Nothing))
                                    hlasky.AddRange(s.Hlasky.Skip(pocet))
                                    Prvok(Of Button)(f, "cmdOK").PerformClick()
                                End Sub)
                                okno.BarManagerMdi.Items.First(Function(i) i.Name = "BarSYSTEMSystemNastavenieAplikacie").PerformClick()
                            End Using
                        End Sub)
                End Using
            Finally
                WebRequest.DefaultWebProxy = povodnyProxy
                Environment.SetEnvironmentVariable("https_proxy", Nothing)
            End Try
            Dim sms = brana.Accepted.Single()
            Assert.Equal("421905123456", CStr(sms("number")))
            Assert.Equal("Objednávka je pripravená", CStr(sms("text")))
            Assert.Equal({"BulkGate prijal skúšobnú SMS na spracovanie."}, hlasky)
            Dim log = Directory.GetFiles(s.AppData.Cesty.LogDir, "sms_bulkgate_*.log").SelectMany(Function(p) File.ReadAllLines(p))
            Assert.Contains(log, Function(r) r.Contains("stav=Prijata kod=prijata http=200"))
            Dim ulozene = SmsBulkGateUlozisko.Nacitaj(s.AppData).Hodnoty
            Assert.True(ulozene.Povolene)
            Assert.Equal(4711, ulozene.IdAplikacie)
            Assert.True(ulozene.MaToken)
        End Using
    End Sub
End Class
