Option Strict Off

Imports ObneDor.EcoSun.Win.Esw

''' <summary>The 027 Esw windows (issue 26): an organisation's licences and an activation request from the ESW menu.</summary>
Public Class EswLicencieTesty

    ''' <summary>
    ''' The maker's back office holds an organisation's licence and an activation request for it (the licence service
    ''' writes them; the back office only lists them). The main window registers the module's windows through its bridge
    ''' (MostikyWinEcosun.MostikEsw.InicializujEditForm and InitMdiOkna, as AplikaciaWinEcoSun and frmMDIEcoSunMain do
    ''' when the module is on) and opens "Licencie organizácií" and "Žiadosti o aktiváciu" as MenuESW's items do
    ''' (ClickSpustForm). The first shows the licence with the request in its requests panel; the second lists the request.
    ''' </summary>
    <Fact>
    Public Sub MenuESW_LicencieAZiadost_Zobrazi()
        Using s As New EcoSunStart()
            Dim icoLicencie As Object = Nothing
            Dim ziadostLicencie As Object = Nothing
            Dim ziadost As Object = Nothing
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Účtovníctvo Hron s.r.o."}
                            Dim lic As New tEswOrganizaciaLicencia(uow) With {.Organizacia = org, .ICO = "36512345", .PocetDni = 30, .StavLicencie = eStavLicencie.Aktívna}
                            Dim z As New tAktivaciaZiadost(uow) With {.Licencia = lic, .ICO = "36512345", .Email = "uctaren@hron.sk", .Dovod = "Nový počítač", .StartDatum = New Date(2026, 12, 15)}
                            uow.CommitChanges()
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Esw = True
                        MostikyWinEcosun.Instance.MostikEsw.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarButtonItemESWLicencieOrganizacie") Then MostikyWinEcosun.Instance.MostikEsw.InitMdiOkna(s.AppWin)

                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarButtonItemESWLicencieOrganizacie"}, Nothing))
                        Dim licencie As GridLicencieOrganizacie = Cakaj(Function() Application.OpenForms.OfType(Of GridLicencieOrganizacie)().FirstOrDefault())
                        Assert.NotNull(licencie)
                        Dim panel = Prvok(Of uPanelGrid)(licencie, "UPanelGridLicencie")
                        panel.GridView.FocusedRowHandle = 0
                        icoLicencie = CType(panel.GridView.GetRow(0), tEswOrganizaciaLicencia)?.ICO
                        Dim ziadosti = Prvok(Of uPanelGrid)(licencie, "UPanelGridZiadosti")
                        ziadostLicencie = Cakaj(Function() CType(ziadosti.GridView.GetRow(0), tAktivaciaZiadost)?.Dovod)

                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarButtonItemESWLicencieZiadost"}, Nothing))
                        Dim ziadostiOkno As GridAktivacieZiadosti = Cakaj(Function() Application.OpenForms.OfType(Of GridAktivacieZiadosti)().FirstOrDefault())
                        Assert.NotNull(ziadostiOkno)
                        ziadost = Cakaj(Function() CType(Prvok(Of uPanelGrid)(ziadostiOkno, "UPanelLicencieZiadosti1").GridView.GetRow(0), tAktivaciaZiadost)?.Email)
                    End Sub)
            End Using
            Assert.Equal("36512345", icoLicencie)
            Assert.Equal("Nový počítač", ziadostLicencie)
            Assert.Equal("uctaren@hron.sk", ziadost)
        End Using
    End Sub

    ''' <summary>Lets the window's messages run until podmienka gives something (up to a minute).</summary>
    Private Shared Function Cakaj(Of T As Class)(podmienka As Func(Of T)) As T
        Dim koniec = Date.Now.AddSeconds(60)
        Do
            Dim v = podmienka()
            If v IsNot Nothing Then Return v
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop While Date.Now < koniec
        Return Nothing
    End Function
End Class
