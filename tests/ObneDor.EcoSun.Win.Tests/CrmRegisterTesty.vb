Option Strict Off
Imports System.Net
Imports WebServers.StandIn

''' <summary>
''' 014's organisation filled in from the company register (issue 20): EditOrganizaciaN's IČO button opens the
''' register's form (SlovenskoDigitalForm; FinstatForm only with the Finstat licence of one's own), which asks the
''' register at the address written in 041 SlovenskoDigital; the process's proxy setting points it at the stand-in.
''' </summary>
Public Class CrmRegisterTesty

    ''' <summary>
    ''' CRM -> Organizácie, Nový: the user types the IČO and presses its button; the register's form shows the company,
    ''' the user presses Zapísať; the card holds the name and address, Uložiť a zavrieť stores them.
    ''' </summary>
    <Fact>
    Public Sub NovaOrganizacia_IcoZRegistra_NazovAAdresaVyplneneAUlozene()
        Dim register As New SlovenskoDigitalServer()
        register.Register("35757442", "Stavby Horal s.r.o.", "SK2020202020", "Hlavná", "12", "04001", "Košice")
        Dim povodnyProxy = WebRequest.DefaultWebProxy
        Dim vRegistri As String = Nothing
        Dim naKarte As String = Nothing
        Using s As New EcoSunStart(), proxy As New LoopbackProxy(register)
            Environment.SetEnvironmentVariable("https_proxy", proxy.Address.ToString())
            WebRequest.DefaultWebProxy = New WebProxy(proxy.Address)
            Try
                CrmOknaTesty.OtvorNovyZMenu(s, "BarCrmAgendyOrganizacie", "GridOrganizaciaN", "UPanelGridOrganizacia",
                    Sub(f)
                        Using KedSaOtvori(Of SlovenskoDigitalForm)(
                            Sub(r)
                                vRegistri = $"{Prvok(Of Control)(r, "txtNazov").Text}; {Prvok(Of Control)(r, "txtUlica").Text}; {Prvok(Of Control)(r, "txtMesto").Text}"
                                Prvok(Of Button)(r, "btnZapis").PerformClick()
                            End Sub)
                            CrmOknaTesty.Zadaj(f, "BTextEditICO", "35757442")
                            Dim ico = Prvok(Of DevExpress.XtraEditors.ButtonEdit)(f, "BTextEditICO")
                            ico.PerformClick(ico.Properties.Buttons(0))
                        End Using
                        naKarte = CStr(Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BTextEditNazov").EditValue)
                    End Sub)
            Finally
                WebRequest.DefaultWebProxy = povodnyProxy
                Environment.SetEnvironmentVariable("https_proxy", Nothing)
            End Try
            Assert.Equal("Stavby Horal s.r.o.; Hlavná 12; Košice", vRegistri)
            Assert.Equal("Stavby Horal s.r.o.", naKarte)
            Assert.Contains(register.Requests, Function(r) r.Path.Contains("q=cin:35757442"))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim org = New XPCollection(Of tOrganizacia)(uow).Single(Function(o) o.ICO = "35757442")
                Assert.Equal("Stavby Horal s.r.o.", org.Nazov)
                Assert.Equal("SK2020202020", org.ICDPH)
                Assert.Equal("Hlavná 12", org.FakturacnaAdresa.Ulica)
                Assert.Equal("Košice", org.FakturacnaAdresa.Mesto)
                Assert.Equal("04001", org.FakturacnaAdresa.PSC?.Replace(" ", ""))
            End Using
        End Using
    End Sub
End Class
