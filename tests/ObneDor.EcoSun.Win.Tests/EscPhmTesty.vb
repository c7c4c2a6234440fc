Option Strict Off

Imports System.Net
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win.Esc
Imports WebServers.StandIn

''' <summary>The 016 Esc windows (issue 26): the weekly average fuel prices imported from the Statistical Office.</summary>
Public Class EscPhmTesty

    ''' <summary>
    ''' The first set-up with the Esc module on (its code lists give each fuel its statistics indicator: Benzín 95
    ''' UKAZ01, Nafta UKAZ04, LPG UKAZ03). The office publishes (stand-in StatistikaServer, reached through the loopback
    ''' proxy, its address being written in the code) week 52 of last year and weeks 01, 02 and 30 of this year for
    ''' petrol and diesel, LPG only in week 30. The user opens "Ceny PHL" (Číselníky) and presses "Nacitaj priemerné cenz
    ''' PHL": the import asks for the weeks year by year and stores a price per fuel and week, valid from the week's ISO
    ''' Monday, the currency per unit from the indicator's label, marked as imported; weeks before the accounting year
    ''' (last year's week 52, and week 01 when its Monday falls in December) are left out, the later ones are kept.
    ''' </summary>
    <Fact>
    Public Sub CenyPHL_NacitajPriemerneCeny_UloziCenyPalivZaTyzdneRoka()
        Dim rok = Date.Today.Year
        Dim server As New StatistikaServer()
        server.Publish((rok - 1) & "52", "UKAZ01", "Benzín natural 95 (eur/l)", 1.611D)
        For Each t In {"01", "02", "30"}
            server.Publish(rok & t, "UKAZ01", "Benzín natural 95 (eur/l)", 1.6D + CDec(t) / 1000D)
            server.Publish(rok & t, "UKAZ04", "Motorová nafta (eur/l)", 1.5D + CDec(t) / 1000D)
        Next
        server.Publish(rok & "30", "UKAZ03", "LPG (eur/l)", 0.789D)
        Dim hlasky As New List(Of String)
        Using s As New EcoSunStart()
            s.AppData.SpolocneAppData.Moduly.Esc = True
            Dim organizacia = KedSaOtvori(Of EditOrganizaciaN)(
                Sub(f)
                    Zadaj(f, "BTextEditNazov", "Ekofarma Hron s.r.o.")
                    Zadaj(f, "BTextEditID", "EKOHRON")
                    f.BarButtonItemUlozZavri.PerformClick()
                End Sub)
            Dim nastavenia = KedSaOtvori(Of frmParametre)(Sub(f) Prvok(Of Button)(f, "cmdOK").PerformClick())
            Dim uvod = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonVytvorit").PerformClick())
            Dim povodnyProxy As IWebProxy = WebRequest.DefaultWebProxy
            Try
                s.Spusti(
                    Sub(okno)
                        If Not bMDIMain.Okna.ContainsKey("BarESCCiselnikyCenyPHL") Then MostikyWinEcosun.Instance.MostikEsc.InitMdiOkna(s.AppWin)
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarESCCiselnikyCenyPHL"}, Nothing))
                        Dim grid = Cakaj(Function() Application.OpenForms.OfType(Of GridCenaPhl)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim pocet = s.Hlasky.Count
                        Using proxy As New LoopbackProxy(server)
                            Environment.SetEnvironmentVariable("https_proxy", proxy.Address.ToString())
                            WebRequest.DefaultWebProxy = New WebProxy(proxy.Address)
                            ' The button is the panel's Friend member; the user clicks it in the panel's Funkcie menu.
                            Dim panel = Prvok(Of uPanelGridCenaPhl)(grid, "uPanelGridCenaPhl1")
                            Dim tlacidlo = DirectCast(GetType(uPanelGridCenaPhl).GetProperty("BarButtonItemNacitajPHL", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(panel), DevExpress.XtraBars.BarButtonItem)
                            tlacidlo.PerformClick()
                        End Using
                        hlasky.AddRange(s.Hlasky.Skip(pocet))
                    End Sub)
            Finally
                WebRequest.DefaultWebProxy = povodnyProxy
                Environment.SetEnvironmentVariable("https_proxy", Nothing)
                organizacia.Dispose()
                nastavenia.Dispose()
                uvod.Dispose()
            End Try
            Assert.Contains(hlasky, Function(h) h.Contains("Import ukončený."))
            Assert.Contains(server.Requests, Function(r) r.Path.StartsWith("/api/v2/dataset/sp0207ts/" & rok & "01," & rok & "02," & rok & "30/all"))
            Assert.True(s.AppData.ROT.AppRok.JeKalendarny)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim ceny = New XPCollection(Of tCenaPaliva)(uow).Cast(Of tCenaPaliva)().
                    Select(Function(c) $"{c.PalivoDruh.PalivoKod} {c.PalivoCenaPlatiOd:yyyy-MM-dd} {c.PalivoCenaVyska:0.000} {c.MenaZaMJ} {c.ImportStatistika}").OrderBy(Function(x) x).ToList()
                Dim ocakavane As New List(Of String)
                For Each t In {"01", "02", "30"}
                    Dim pondelok = PondelokTyzdna(rok, CInt(t))
                    If pondelok.Year < rok Then Continue For
                    ocakavane.Add($"Benzín 95 {pondelok:yyyy-MM-dd} {1.6D + CDec(t) / 1000D:0.000} eur/l True")
                    ocakavane.Add($"Nafta {pondelok:yyyy-MM-dd} {1.5D + CDec(t) / 1000D:0.000} eur/l True")
                Next
                ocakavane.Add($"LPG {PondelokTyzdna(rok, 30):yyyy-MM-dd} {0.789D:0.000} eur/l True")
                Assert.Equal(ocakavane.OrderBy(Function(x) x).ToList(), ceny)
            End Using
        End Using
    End Sub

    ''' <summary>The Monday of the ISO week: week 1 is the week with 4 January in it.</summary>
    Private Shared Function PondelokTyzdna(rok As Integer, tyzden As Integer) As Date
        Dim jan4 As New Date(rok, 1, 4)
        Return jan4.AddDays(-((CInt(jan4.DayOfWeek) + 6) Mod 7)).AddDays((tyzden - 1) * 7)
    End Function

    ''' <summary>Types a value into the form's editor and leaves it (the binding writes it to the record).</summary>
    Private Shared Sub Zadaj(f As Form, meno As String, hodnota As Object)
        Dim editor = DirectCast(f.Controls.Find(meno, True).First(), DevExpress.XtraEditors.BaseEdit)
        editor.EditValue = hodnota
        For Each b As Binding In editor.DataBindings
            b.WriteValue()
        Next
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
