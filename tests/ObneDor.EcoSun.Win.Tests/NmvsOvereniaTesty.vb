Option Strict Off

Imports System.Xml.Linq
Imports ObneDor.EcoSun.Win.Fenrevel
Imports WebServers.StandIn

''' <summary>002's FMD verification report (GridVykazOvereniaFMD) against the NMVS single-pack service's stand-in.</summary>
Public Class NmvsOvereniaTesty

    ''' <summary>
    ''' The service (NmvsServer on 127.0.0.1, its address in the program's configuration file, key
    ''' NmvsProductionEndPointAddress) holds the packs of the report's first product (08470001057471, batch TestF4E2B82129,
    ''' expiry 26.6.2028): PK271C9D2261CD4CF4B on the market, PK2690D3E75B3EC4D4C supplied (inactive). "Výkaz overenia FMD"
    ''' (Fenrevel, Prehľady; a Callato data environment) opens from the menu; its button asks for the import file (a .csv
    ''' picked in the file dialog; the report does not read it yet) and verifies the packs of its two products one after
    ''' another, with the NMVS log-in stored in the trade module's settings. The second product is not known
    ''' to the service yet: the run stops with the service's return code and the grid stays empty. Once the service holds
    ''' it, the run again lists a row per pack as the service answered: the first pack Active, the second Inactive with
    ''' reason Supplied.
    ''' </summary>
    <Fact>
    Public Sub OverenieFMD_BalenieOverene_DruheOdmietnute()
        Dim server As New NmvsServer()
        Dim expiracia As New DateTime(2028, 6, 26)
        server.Publish("08470001057471", "PK271C9D2261CD4CF4B", "TestF4E2B82129", expiracia)
        server.Publish("08470001057471", "PK2690D3E75B3EC4D4C", "TestF4E2B82129", expiracia, "Inactive", "Supplied")
        Dim prvyBeh As New List(Of String)
        Dim riadky As New List(Of String)
        Dim hlaskaPrvehoBehu As String = Nothing
        Dim config = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile
        Dim povodnyConfig As String = If(File.Exists(config), File.ReadAllText(config), Nothing)
        Using proxy As New LoopbackProxy(server)
            Try
                Dim xml = If(povodnyConfig Is Nothing, New XDocument(New XElement("configuration")), XDocument.Parse(povodnyConfig))
                Dim nastavenia = xml.Root.Element("appSettings")
                If nastavenia Is Nothing Then
                    nastavenia = New XElement("appSettings")
                    xml.Root.Add(nastavenia)
                End If
                nastavenia.Add(New XElement("add", New XAttribute("key", "NmvsProductionEndPointAddress"), New XAttribute("value", NmvsServer.AddressOn(proxy))))
                xml.Save(config)

                Using s As New EcoSunStart()
                    Dim csv = Path.Combine(s.Adresar, "fmd-import.csv")
                    File.WriteAllText(csv, "ProductCode;BatchId;BatchExpiryDate;SerialNumber" & vbCrLf)
                    Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                        s.Spusti(
                            Sub(okno)
                                ' A Callato data environment (as its marker file callato.dat sets it) with the trade and BI modules; the
                                ' administrator has the module's rights.
                                s.AppData.SpolocneAppData.Callato = True
                                s.AppData.SpolocneAppData.Moduly.Fenrevel = True
                                s.AppData.SpolocneAppData.Moduly.BI = True
                                OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
                                Using uow As New UnitOfWorkSun(s.AppData)
                                    For Each u As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                                        Opravnenie.InicializujOpravneniaSolo(u, uow)
                                    Next
                                    uow.CommitChanges()
                                End Using
                                s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
                                MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                                Assert.True(bMDIMain.Okna.ContainsKey("BarButtonItemVykazOvereniaFMD"), "Výkaz overenia FMD is not in the menu")
                                ' The NMVS log-in stored in the trade module's settings (the verification reads them on its
                                ' own thread, from the database).
                                Dim oid = s.AppData.Nastavenia.GlobalOasis.Oid
                                Using uow As New UnitOfWorkEcoSun(s.AppData)
                                    Dim nas = If(uow.GetObjectByKey(Of tNastaveniaOasisGlobal)(oid), New tNastaveniaOasisGlobal(uow))
                                    nas.NmvsHeaderLoginID = "ECOSUN-LEKAREN"
                                    nas.NmvsHeaderUserID = "lekarnik"
                                    nas.NmvsHeaderPassword = "heslo"
                                    uow.CommitChanges()
                                End Using
                                okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarButtonItemVykazOvereniaFMD"}, Nothing))
                                Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridVykazOvereniaFMD)().FirstOrDefault(Function(x) x.Visible))
                                Assert.True(grid IsNot Nothing, "GridVykazOvereniaFMD did not open")
                                Dim panel = DirectCast(grid.Controls.Find("UPanelGrid", True).First(), uPanelGrid)
                                Dim tlacidlo = panel.BarManagerGrid.Items.First(Function(i) i.Name = "BarButtonItemOverenieFMD")

                                ' First run: the second product is unknown to the service.
                                Dim hlasok = s.Hlasky.Count
                                Using VyberSubor(csv)
                                    tlacidlo.PerformClick()
                                    CrmOknaTesty.Cakaj(Function() If(s.Hlasky.Count > hlasok AndAlso tlacidlo.Enabled, "hotovo", Nothing))
                                End Using
                                hlaskaPrvehoBehu = s.Hlasky.Skip(hlasok).FirstOrDefault()
                                prvyBeh.AddRange(RiadkyVykazu(panel.GridView))

                                ' Second run: the service holds the second product's packs.
                                server.Publish("08470001816566", "PK3677F2868E3C7344B", "Test8978104498", expiracia)
                                server.Publish("08470001816566", "PK366CEDCB0B4D1FB40", "Test8978104498", expiracia)
                                Using VyberSubor(csv)
                                    tlacidlo.PerformClick()
                                    CrmOknaTesty.Cakaj(Function() If(panel.GridView.RowCount >= 4 AndAlso tlacidlo.Enabled, "hotovo", Nothing))
                                End Using
                                riadky.AddRange(RiadkyVykazu(panel.GridView))
                            End Sub)
                    End Using
                End Using
            Finally
                If povodnyConfig Is Nothing Then File.Delete(config) Else File.WriteAllText(config, povodnyConfig)
            End Try
        End Using
        Assert.True(hlaskaPrvehoBehu IsNot Nothing AndAlso hlaskaPrvehoBehu.Contains("NMVS_NC_PC_01"), "first run: " & hlaskaPrvehoBehu)
        Assert.Empty(prvyBeh)
        Assert.Contains("08470001057471|TestF4E2B82129|PK271C9D2261CD4CF4B|Active|", riadky)
        Assert.Contains("08470001057471|TestF4E2B82129|PK2690D3E75B3EC4D4C|Inactive|Supplied", riadky)
        Assert.Equal(4, riadky.Count)
        ' The log-in of the settings went with each request.
        Assert.True(server.Requests.All(Function(r) r.BodyText.Contains(">ECOSUN-LEKAREN<") AndAlso r.BodyText.Contains(">lekarnik<")))
    End Sub

    ''' <summary>The rows of the report: product, batch, serial number, state, reason.</summary>
    Private Shared Function RiadkyVykazu(view As DevExpress.XtraGrid.Views.Grid.GridView) As List(Of String)
        Dim vysledok As New List(Of String)
        For i = 0 To view.RowCount - 1
            Dim r = DirectCast(view.GetRow(i), tNmvsProductVerification)
            vysledok.Add(String.Join("|", r.ProductCode, r.BatchId, r.SerialNumber, r.State, r.Reason))
        Next
        Return vysledok
    End Function

    ''' <summary>
    ''' Picks the file in the next file dialog as a user does: its folder typed and opened, then its name typed and opened.
    ''' </summary>
    Private Shared Function VyberSubor(subor As String) As Timer
        Dim sledovac As New Timer With {.Interval = 150}
        AddHandler sledovac.Tick,
            Sub()
                Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm")
                If f Is Nothing Then Return
                sledovac.Stop()
                Dim meno = Vsetky(f).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList)
                Dim otvor = Vsetky(f).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open")
                meno.Text = Path.GetDirectoryName(subor)
                otvor.PerformClick()
                Application.DoEvents()
                meno.Text = Path.GetFileName(subor)
                otvor.PerformClick()
            End Sub
        sledovac.Start()
        Return sledovac
    End Function

    Private Shared Iterator Function Vsetky(c As Control) As IEnumerable(Of Control)
        For Each x As Control In c.Controls
            Yield x
            For Each y In Vsetky(x)
                Yield y
            Next
        Next
    End Function
End Class
