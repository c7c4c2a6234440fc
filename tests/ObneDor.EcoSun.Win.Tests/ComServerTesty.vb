Option Strict Off

''' <summary>
''' 015's COM server (ProgId ObneDor.CRM2) as a COM client reaches it: CreateObject by its ProgId (no COM here: the
''' stand-in stubs/ComAktivacia finds the class of the program with that ProgId), late-bound calls.
''' </summary>
Public Class ComServerTesty

    ''' <summary>
    ''' The program has started once on a fresh folder (its data environment made, the organisation kept under its EcoSun
    ''' number z_r1). The client opens that environment (DefDataLayer), reads the organisation's name (NazovOrganizacie),
    ''' adds it a task (PridajUlohuOrganizacii, its CrmUloha saved by Save); the task is then in the program's data.
    ''' </summary>
    <Fact>
    Public Sub CreateObjectCrm2_UlohaOrganizacie_JeVDatachProgramu()
        Using s As New EcoSunStart()
            Dim prostredie As String = Nothing
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        prostredie = s.AppData.AktualneDatoveProstredie.Nazov
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim o As New tOrganizacia(uow) With {.Nazov = "Drevo Hron s.r.o.", .ICO = "36012345", .z_r1 = "4711"}
                            o.FakturacnaAdresa = New tAdresa(uow) With {.Ulica = "Hlavná 5", .Mesto = "Zvolen", .PSC = "96001", .Organizacia = o}
                            uow.CommitChanges()
                        End Using
                    End Sub)
            End Using

            ' The COM server runs in the program's folder, where the program's configuration (Aplikacia.cfg) says where
            ' its data environments are (the test runner's folder keeps none of its own).
            Dim cfg As String = s.AppData.AplikaciaCfg.Subor
            Dim povodnyCfg As Byte() = If(File.Exists(cfg), File.ReadAllBytes(cfg), Nothing)
            s.AppData.AplikaciaCfg.Uloz()
            Try
                Dim crm = CreateObject("ObneDor.CRM2")
                ' The server makes its own folder the working folder: installed, that is the program's folder, against
                ' which the environment's SQLite database is named. Here the program's folder is the start's fresh one.
                Directory.SetCurrentDirectory(s.Adresar)
                Assert.Equal("", crm.DefDataLayer(prostredie))
                Assert.Equal("Drevo Hron s.r.o.", crm.NazovOrganizacie("4711"))
                Assert.Equal("Drevo Hron s.r.o.", crm.PridajUlohuOrganizacii("4711", "12"))
                crm.CrmUloha.Vytvoril = "Systém"
                crm.CrmUloha.Save()
                crm.Koniec()
            Finally
                If povodnyCfg Is Nothing Then File.Delete(cfg) Else File.WriteAllBytes(cfg, povodnyCfg)
            End Try

            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim uloha = New DevExpress.Xpo.XPCollection(Of tUloha)(uow).FirstOrDefault(Function(u) u.Organizacia IsNot Nothing AndAlso u.Organizacia.z_r1 = "4711")
                Assert.NotNull(uloha)
                Assert.Equal("12", uloha.Zadanie)
                Assert.Equal("Systém", uloha.Zadal.LoginMeno)
            End Using
        End Using
    End Sub

End Class
