Option Strict Off

Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>The 002 windows, reached through 002's window bridge MostikWinFenrevelDll as 039's start registers it.</summary>
Public Class FenrevelOknaTesty

    ''' <summary>
    ''' The bridge registers the trade module's windows (InitMdiOkna, as the main window does for the module), the issued
    ''' invoices among them once the module's rights are given, and "Sklady" opens as its menu item does (ClickSpustForm):
    ''' 002's GridSklad lists the warehouses of the database.
    ''' </summary>
    <Fact>
    Public Sub OknoSklady_CezMostikFenrevel_ZobraziSkladyZDatabazy()
        Dim nazvy As New List(Of String)
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim sklad As New tSklad(uow) With {.Cislo = "7", .Nazov = "Sklad Zvolen"}
                            uow.CommitChanges()
                        End Using
                        Assert.IsType(Of MostikWinFenrevelDll)(MostikyWinEcosun.Instance.MostikFenrevel)
                        ' The trade module with its stock agenda is on.
                        s.AppData.SpolocneAppData.Moduly.Fenrevel = True
                        s.AppData.Nastavenia.Global.FenrevelModulySklad = True
                        s.AppData.Nastavenia.Global.FenrevelModulyFaktury = True
                        ' The module's rights catalogue (run by its data set-up, InicializaciaOasis), given to the users
                        ' and groups as the conversions give new rights (Konverzie.NaplnOpravneniaUzivatelov).
                        OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
                        Using uow As New UnitOfWorkSun(s.AppData)
                            For Each u As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                                Opravnenie.InicializujOpravneniaSolo(u, uow)
                            Next
                            uow.CommitChanges()
                        End Using
                        s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
                        If Not bMDIMain.Okna.ContainsKey("BarOASISEvidenciaZoznamSkladov") Then
                            MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        End If
                        ' The administrator has the issued invoices (their right PristupFV) in the module's menu.
                        Assert.True(bMDIMain.Okna.ContainsKey("BarOASISVstupyDokladyVydajOdbytFaktury"), "FA vystavené is not in the menu")
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISEvidenciaZoznamSkladov"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridSklad)().FirstOrDefault())
                        Dim view = DirectCast(grid.Controls.Find("UPanelGridKarta", True).First(), uPanelGrid).GridView
                        For i = 0 To view.RowCount - 1
                            nazvy.Add(DirectCast(view.GetRow(i), tSklad).Nazov)
                        Next
                    End Sub)
            End Using
        End Using
        Assert.Contains("Sklad Zvolen", nazvy)
    End Sub
End Class
