Option Strict Off

''' <summary>014's PRO contracts (issue 21), opened in the running main window from the contracts' menu item.</summary>
Public Class ZmluvyOknaTesty

    ''' <summary>
    ''' With the PRO module and its contracts on (the main window then registers them, InitMdiOknaPRO), "Odberateľské
    ''' zmluvy" opens GridZmluvy; Nový opens EditZmluva, where the user enters the number, picks the customer and enters
    ''' the name; on the "Položky" tab Nový opens EditZmluvaPolozka twice (name and price); Uložiť a zavrieť stores the
    ''' contract.
    ''' The contract with its customer and two items is then in the database.
    ''' </summary>
    <Fact>
    Public Sub Zmluva_SDvomaPolozkami_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            Dim otvorene As New List(Of String)
            Dim pravidla As New List(Of String)
            Dim chyba As Exception = Nothing
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        Dim odberatel As Guid
                        ' The company and the customer, kept in the organisations' list.
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532"}
                            Dim agro As New tOrganizacia(uow) With {.Nazov = "Agrofarma Hron s.r.o.", .ICO = "36000001"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            odberatel = agro.Oid
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Pro = True
                        s.AppData.Nastavenia.Global.ProModulyZmluvy = True
                        okno.PripravOknaNaMenu()
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem With {.Name = "BarButtonItemZmluvy"}, Nothing))
                        Dim grid As GridZmluvy = Cakaj(Function() Application.OpenForms.OfType(Of GridZmluvy)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim panel = Vsetky(grid).OfType(Of uPanelGridZmluvy)().First()
                        Using KedSaOtvori(Of EditZmluva)(
                            Sub(f)
                              Try
                                otvorene.Add(f.GetType.Name)
                                CrmOknaTesty.Zadaj(f, "BTextEditCislo", "Z-2024-01")
                                ' The customer first: picking one puts its name in the contract's name (tZmluvaBase.OnChanged).
                                CrmOknaTesty.Zadaj(f, "BSearchLookUpEditOrganizacia", odberatel)
                                CrmOknaTesty.Zadaj(f, "BTextEditNazov", "Servis kotolne")
                                Dim karty = Vsetky(f).OfType(Of bXtraTabControl)().First(Function(t) t.Name = "BXtraTabControl1")
                                karty.SelectedTabPage = karty.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage)().First(Function(p) p.Name = "BXtraTabPagePolozky")
                                Polozka(f, otvorene, "Ročná revízia kotla", 250D)
                                Polozka(f, otvorene, "Servisný výjazd", 45D)
                                f.BarButtonItemUlozZavri.PerformClick()
                              Catch ex As Exception
                                ' Thrown in the timer's tick it would end the program: kept and thrown after the run.
                                chyba = ex
                              End Try
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            Cakaj(Function() If(otvorene.Count > 0 AndAlso Not Application.OpenForms.OfType(Of EditZmluva)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("Filling EditZmluva failed", chyba)
            Assert.Empty(pravidla)
            Assert.Equal({"EditZmluva", "EditZmluvaPolozka", "EditZmluvaPolozka"}, otvorene)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim zmluva = New XPCollection(Of tZmluva)(uow).Single(Function(z) z.Cislo = "Z-2024-01")
                Assert.Equal("Servis kotolne", zmluva.Nazov)
                Assert.Equal("Agrofarma Hron s.r.o.", zmluva.Odberatel.Nazov)
                Assert.Equal({"Ročná revízia kotla 250", "Servisný výjazd 45"},
                             zmluva.Polozky.Cast(Of tZmluvaPolozka)().Select(Function(p) p.Nazov & " " & p.Cena.ToString("0.##", Globalization.CultureInfo.InvariantCulture)).OrderBy(Function(x) x))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Nový on the contract's items (the panel on the "Položky" page); in EditZmluvaPolozka the user enters the name and
    ''' price and saves.
    ''' </summary>
    Private Shared Sub Polozka(zmluva As EditZmluva, otvorene As List(Of String), nazov As String, cena As Decimal)
        Dim hotovo As Boolean = False
        Using KedSaOtvori(Of EditZmluvaPolozka)(
            Sub(f)
                otvorene.Add(f.GetType.Name)
                CrmOknaTesty.Zadaj(f, "BMRUEditExNazov", nazov)
                CrmOknaTesty.Zadaj(f, "BCalcEditCena", cena)
                f.BarButtonItemUlozZavri.PerformClick()
                hotovo = True
            End Sub)
            Dim polozky As uPanelGridNavrhyZmluvPolozky = Cakaj(Function() Vsetky(zmluva).OfType(Of uPanelGridNavrhyZmluvPolozky)().FirstOrDefault())
            polozky.BarButtonItemNovy.PerformClick()
            Cakaj(Function() If(hotovo AndAlso Not Application.OpenForms.OfType(Of EditZmluvaPolozka)().Any(Function(x) x.Visible), "zatvorene", Nothing))
        End Using
    End Sub

    Private Shared Function Vsetky(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Vsetky(x)))
    End Function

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
