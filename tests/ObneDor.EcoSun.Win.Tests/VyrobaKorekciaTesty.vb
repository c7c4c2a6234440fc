Option Strict Off

Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' The correction run of a production order ("Ručné dovybavenie (korekcia)", 002 FormKorekciaVP,
''' uPanelGridVyrobnyPrikaz.Korekcia) on VyrobaStornoTesty's data; a class of its own, as each start of the program runs in
''' its own process.
''' </summary>
Public Class VyrobaKorekciaTesty

    ''' <summary>
    ''' Rallevik's set-up (its dictionary members taken at the start), partial receipts allowed. The 8 sheets transferred for
    ''' an order of 4; "Príjem HV" receives 3 of the 4 (and takes their 6 sheets off "Výroba"); the list opened again,
    ''' "Ručné dovybavenie (korekcia)", Uložiť, the correction's transfer dialog, "Generovať": a 253-00 transfer of -2 sheets
    ''' (the 2 not used) goes back, the order is closed (V, the last piece as correction); the sheet's card holds 14, its card
    ''' on "Výroba" 0, the product's card 3.
    ''' </summary>
    <Fact>
    Public Sub VyrobnyPrikaz_KorekciaMaterialu()
        Dim d As VyrobaStornoTesty.Udaje = Nothing
        Dim pravidla As New List(Of String)
        Using s As New EcoSunStart()
            s.AppData.SpolocneAppData.Rallevik = True
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        d = VyrobaStornoTesty.Priprav(s)
                        s.AppData.Nastavenia.GlobalOasis.VpPovolitCiastocneVybavenie = True
                        ' The order of 4 as the program makes one (002 Vyroba.GenerujVP): the order form's item list commits
                        ' the form's unit of work on each focus change in this set-up, which the form refuses.
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim vp As New tVyrobnyPrikaz(uow) With {.Typ = uow.GetObjectByKey(Of tDokladTyp)(d.TypVP), .Sklad = uow.GetObjectByKey(Of tSklad)(d.Sklad), .Datum = Today}
                            Dim karta = uow.GetObjectByKey(Of tKartaSkladova)(d.Karta)
                            Dim pol As New tVyrobnyPrikazPol(uow) With {.VyrobnyPrikaz = vp, .SkladKarta = karta, .MJ = karta.Katalog.MJ, .Cislo = karta.Katalog.Cislo, .Nazov = karta.Katalog.Nazov, .Prijem = 4D}
                            uow.CommitChanges()
                        End Using
                        Dim grid As Form = Nothing
                        Dim panel = VyrobaStornoTesty.Zoznam(s, okno, grid)
                        Using ZachytPravidla(pravidla)
                            VyrobaStornoTesty.Generuj(panel)
                            Dim doklady As Integer = 0
                            Using KedSaOtvori(Of VydajkyVyrobaPoGenerovani)(Sub(f)
                                                                                doklady += 1
                                                                                f.Close()
                                                                            End Sub)
                                Using KedSaOtvori(Of VyrobaGenerovatPrijemHVCiastocne)(Sub(f)
                                                                                           DirectCast(DirectCast(VyrobaTesty.Clen(f, "PanelGridPolozky"), uPanelGrid).GridView.GetRow(0), tVyrobnyPrikazPol).MnozstvoCiastocne = 3D
                                                                                           Prvok(Of Button)(f, "BSimpleButtonGenerovat").PerformClick()
                                                                                       End Sub)
                                    DirectCast(VyrobaTesty.Clen(panel, "BarButtonItemGenPrijemHV"), DevExpress.XtraBars.BarButtonItem).PerformClick()
                                End Using
                            End Using
                            Assert.Equal(1, doklady)
                            ' The list opened again reads the order with its receipt.
                            grid.Close()
                            panel = VyrobaStornoTesty.Zoznam(s, okno, grid)
                            Using KedSaOtvori(Of VydajkyVyrobaPoGenerovani)(Sub(f)
                                                                                doklady += 1
                                                                                f.Close()
                                                                            End Sub)
                                Using KedSaOtvori(Of VyrobaGenerovatVydajMaterialu)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonGenerovat").PerformClick())
                                    Using KedSaOtvori(Of FormKorekciaVP)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonSave").PerformClick())
                                        DirectCast(VyrobaTesty.Clen(panel, "BarButtonItemKorekciaVP"), DevExpress.XtraBars.BarButtonItem).PerformClick()
                                    End Using
                                End Using
                            End Using
                            Assert.True(doklady = 2, "no correction transfer: " & String.Join(" | ", s.Hlasky))
                        End Using
                        grid.Close()
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim prikaz = New XPQuery(Of tVyrobnyPrikaz)(uow).Single()
                Assert.Equal("V", prikaz.Stav)
                Assert.Equal(1D, prikaz.PolozkyVP.OfType(Of tVyrobnyPrikazPol)().Single().Korekcia_mj)
                Dim vratka = prikaz.Pohyby.OfType(Of tDokladVI)().Single(Function(x) x.Polozky.OfType(Of tPolFS)().Single().Vydaj < 0)
                Assert.Equal(-2D, vratka.Polozky.OfType(Of tPolFS)().Single().Vydaj)
                Assert.Equal(14D, uow.GetObjectByKey(Of tKartaSkladova)(d.Material).Stav)
                Assert.Equal(0D, New XPQuery(Of tKartaSkladova)(uow).Single(Function(k) k.Sklad.Nazov = "Výroba").Stav)
                Assert.Equal(3D, uow.GetObjectByKey(Of tKartaSkladova)(d.Karta).Stav)
            End Using
        End Using
    End Sub
End Class
