Option Strict Off

Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' Piece production (order type 702-00): the finished goods receipt with its issue from the work-in-progress warehouse
''' (002 Vyroba.GenerovatPrijemHV, GenerovatVydajZoSkladuNV) and its undoing, "Odradiť príjem HV a výdaj NV"
''' (uPanelGridVyrobnyPrikaz.ZrusitPrijemHV, Vyroba.ZrusitPrijemHV), on VyrobaStornoTesty's data.
''' </summary>
Public Class VyrobaOdradenieHVTesty

    ''' <summary>
    ''' "Výroba" flagged as a production warehouse; 702-00 receives on 152-00, transfers on 253-00, issues the work in
    ''' progress on 252-00. An order of 4, its 8 sheets transferred to "Výroba"; "Príjem HV": the receipt of 4 products
    ''' and the issue of the order's 8 sheets from "Výroba". "Odradiť príjem HV a výdaj NV", confirmed: both documents
    ''' are gone, the order is open again, the product's card holds 0 and the sheet's card on "Výroba" 8 again.
    ''' </summary>
    <Fact>
    Public Sub VyrobnyPrikaz_OdraditPrijemHV()
        Dim d As VyrobaStornoTesty.Udaje = Nothing
        Dim pravidla As New List(Of String)
        Dim poPrijme As Decimal = -1
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        d = VyrobaStornoTesty.Priprav(s)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim vyroba = New XPQuery(Of tSklad)(uow).Single(Function(x) x.Nazov = "Výroba")
                            vyroba.Vyrobny = True
                            Dim kusova = New XPQuery(Of tDokladTyp)(uow).First(Function(x) x.Kod = "702-00")
                            kusova.protiTypCP_Obj = New XPQuery(Of tDokladTyp)(uow).First(Function(x) x.Kod = "152-00")
                            kusova.ProtiTypCP_Fa = New XPQuery(Of tDokladTyp)(uow).First(Function(x) x.Kod = "253-00")
                            kusova.ProtiTypObjFa = New XPQuery(Of tDokladTyp)(uow).First(Function(x) x.Kod = "252-00")
                            uow.CommitChanges()
                            d.TypVP = kusova.Oid
                        End Using
                        Dim grid As Form = Nothing
                        Dim panel = VyrobaStornoTesty.Zoznam(s, okno, grid)
                        Using ZachytPravidla(pravidla)
                            VyrobaTesty.NovyPrikaz(panel, d.TypVP, d.Sklad, d.Karta, 4D)
                            VyrobaStornoTesty.Generuj(panel)
                            panel.RefreshGrid()
                            VyrobaTesty.PrijemHV(panel)
                            Using uow As New UnitOfWorkEcoSun(s.AppData)
                                poPrijme = New XPQuery(Of tKartaSkladova)(uow).Single(Function(k) k.Sklad.Nazov = "Výroba").Stav
                            End Using
                            panel.RefreshGrid()
                            DirectCast(VyrobaTesty.Clen(panel, "BarButtonItemOdraditPrijemHV"), DevExpress.XtraBars.BarButtonItem).PerformClick()
                        End Using
                        grid.Close()
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Assert.Equal(0D, poPrijme)
            Assert.Contains("Doklady boli vymazané.", s.Hlasky)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim prikaz = New XPQuery(Of tVyrobnyPrikaz)(uow).Single()
                Assert.True(String.IsNullOrEmpty(prikaz.Stav), "the order is still closed")
                Assert.Null(prikaz.DokladPrijemHV)
                Assert.Null(prikaz.DokladVydajNV)
                Assert.Empty(New XPQuery(Of tDokladFS)(uow).Where(Function(x) x.Typ.Kod = "152-00" OrElse x.Typ.Kod = "252-00").ToList())
                Assert.Equal(0D, uow.GetObjectByKey(Of tKartaSkladova)(d.Karta).Stav)
                Assert.Equal(8D, New XPQuery(Of tKartaSkladova)(uow).Single(Function(k) k.Sklad.Nazov = "Výroba").Stav)
            End Using
        End Using
    End Sub
End Class
