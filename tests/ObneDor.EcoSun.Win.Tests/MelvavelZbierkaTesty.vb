Option Strict Off

Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Win.Melvavel

''' <summary>The 020 Melvavel windows (issue 26): a collection (zbierka), its members' payments and its totals.</summary>
Public Class MelvavelZbierkaTesty

    ''' <summary>
    ''' A Melvavel database (as in MelvavelPohrebTesty) with a parish and two of its members, an adult and a child.
    ''' "Zbierky/Platby" (GridZbierky), Nový: the user names the collection, sets the age limit 18, the amounts 20 (adults)
    ''' and 5 (younger) and the parish, presses the generate button (BSimpleButtonVyctSpisu: one payment a member) and
    ''' Uložiť a zavrieť. In the payments panel the adult's payment (Oprava, EditMelvavelPlatby) gets 20 paid on 10.3.2026.
    ''' The collection reopened (Oprava) and recomputed (BSimpleButton1) shows: required 25, paid 20, missing 5, one member
    ''' paid; the collections list shows the same.
    ''' </summary>
    <Fact>
    Public Sub Zbierky_PlatbyClenov_SuctyZbierky()
        Using s As New EcoSunStart()
            s.AppData.SpolocneAppData.Melvavel = True
            Dim zbierkaVidena As New List(Of String)
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' The Melvavel tables, made as 029 Konverzie.AktualizujStrukturu makes them (see MelvavelOknaTesty).
                        s.AppData.NastavDefaultDataLayerSun(s.AppData.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
                        Call New DatabaseSchemaFunctions(s.AppData).UpdateDatabaseSchema(s.AppData)
                        ' The parish and its members (entered through the members' window in MelvavelOknaTesty).
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim zbor As New tCirkevnyZbor(uow) With {.Nazov = "Banská Bystrica"}
                            Dim otec As New tMelvavelOsoba(uow) With {.Meno = "Pavol", .Priezvisko = "Kmeť", .Pohlavie = EcoSun.Data.enumPohlavie.Muž,
                                .DatumNarodenia = New Date(1961, 2, 14), .ClenCirkvi = True, .CirkZbor = zbor}
                            Dim dieta As New tMelvavelOsoba(uow) With {.Meno = "Anna", .Priezvisko = "Kmeťová", .Pohlavie = EcoSun.Data.enumPohlavie.Žena,
                                .DatumNarodenia = New Date(2015, 6, 3), .ClenCirkvi = True, .CirkZbor = zbor}
                            uow.CommitChanges()
                        End Using
                        If Not bMDIMain.Okna.ContainsKey("BarButtonItemZbierky") Then MostikyWinEcosun.Instance.MostikMelvavel.InitMdiOkna(s.AppWin)
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarButtonItemZbierky"}, Nothing))
                        Dim grid As GridZbierky = Cakaj(Function() Application.OpenForms.OfType(Of GridZbierky)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim zbierky = Prvok(Of uPanelGrid)(grid, "uPanelGridZbierky")
                        ' The new collection: generated payments.
                        Otvor(Of EditMelvavelZbierka)(zbierky.BarButtonItemNovy,
                            Sub(f)
                                Zadaj(f, "BTextEditNazov", "Cirkevný príspevok")
                                Zadaj(f, "bDateEditDatVytvZbierky", New Date(2026, 3, 1))
                                Zadaj(f, "BTextEditVekovaHranica", 18)
                                Zadaj(f, "BCalcEditVyskaPlatby", 20D)
                                Zadaj(f, "BCalcEditVyskaPlatby1", 5D)
                                Dim zborEdit As Object = f.Controls.Find("BLookUpEditXpcCirkZbor", True).First()
                                For Each z In CType(zborEdit.Properties.DataSource, IEnumerable)
                                    If TypeOf z Is tCirkevnyZbor AndAlso CType(z, tCirkevnyZbor).Nazov = "Banská Bystrica" Then Zadaj(f, "BLookUpEditXpcCirkZbor", z)
                                Next
                                Prvok(Of Button)(f, "BSimpleButtonVyctSpisu").PerformClick()
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            For Each z In New XPCollection(Of tMelvavelZbierky)(uow)
                                Console.WriteLine("Zbierka v databáze: " & z.Nazov & ", zbor " & If(z.CirkZbor?.Nazov, "-") & ", rok " & z.Rok & ", platby " & z.Platby.Count & ", požadované " & z.PozadovaneSuma)
                            Next
                            Console.WriteLine("Platby v databáze: " & New XPCollection(Of tMelvavelPlatba)(uow).Count)
                        End Using
                        Console.WriteLine("Hlásenia: " & String.Join(" | ", s.Hlasky))
                        ' The user clicks the payments tab (the designer's selection is lost in the stand-in: it sets the
                        ' page's index before the pages are added), then the collection's row: its payments show.
                        Dim karty = grid.GetType().GetProperty("TabbedControlGroup1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(grid)
                        karty.SelectedTabPage = grid.GetType().GetProperty("LayoutControlGroup15", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(grid)
                        Application.DoEvents()
                        zbierky.GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle
                        zbierky.GridView.FocusedRowHandle = zbierky.GridView.LocateByValue("Nazov", "Cirkevný príspevok")
                        ' The adult's payment: 20 paid.
                        Dim platby = Prvok(Of uPanelGrid)(grid, "UPanelGridPlatby")
                        Cakaj(Function() If(platby.GridView.RowCount > 0, "platby", Nothing))
                        Console.WriteLine("Zbierky: " & zbierky.GridView.RowCount & ", platby: " & platby.GridView.RowCount & ", viditeľné: " & platby.Visible)
                        For i = 0 To platby.GridView.RowCount - 1
                            Console.WriteLine("Platba " & i & ": " & Convert.ToString(platby.GridView.GetRowCellValue(i, "NavrhHodnota")))
                        Next
                        platby.GridView.FocusedRowHandle = platby.GridView.LocateByValue("NavrhHodnota", 20D)
                        Console.WriteLine("Platba zvolená: " & platby.GridView.FocusedRowHandle)
                        Otvor(Of EditMelvavelPlatby)(platby.BarButtonItemOprava,
                            Sub(f)
                                Zadaj(f, "BCalcEditZaplatenaSuma", 20D)
                                Zadaj(f, "BDateEditDatumZaplatenia", New Date(2026, 3, 10))
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                        ' The collection recomputed.
                        zbierky.GridView.FocusedRowHandle = zbierky.GridView.LocateByValue("Nazov", "Cirkevný príspevok")
                        Otvor(Of EditMelvavelZbierka)(zbierky.BarButtonItemOprava,
                            Sub(f)
                                Prvok(Of Button)(f, "BSimpleButton1").PerformClick()
                                For Each meno In {"BCalcEditPozadSuma", "BCalcEditZaplatenaSuma", "BCalcEditChybajuca", "BTextEditPoczaZaPlat"}
                                    zbierkaVidena.Add(meno & "=" & f.Controls.Find(meno, True).First().Text)
                                Next
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                        zbierky.GridView.RefreshData()
                        Dim riadok = zbierky.GridView.LocateByValue("Nazov", "Cirkevný príspevok")
                        For Each pole In {"PozadovaneSuma", "ZaplatenaHodnota", "ChybajucaHodnota"}
                            zbierkaVidena.Add(pole & "=" & Convert.ToString(zbierky.GridView.GetRowCellValue(riadok, pole)))
                        Next
                    End Sub)
            End Using
            Console.WriteLine("Zbierka na obrazovke: " & String.Join(", ", zbierkaVidena))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim zbierka = New XPCollection(Of tMelvavelZbierky)(uow).SingleOrDefault()
                Assert.NotNull(zbierka)
                Assert.Equal(2, zbierka.Platby.Count)
                Assert.Equal(25D, zbierka.PozadovaneSuma)
                Assert.Equal(20D, zbierka.ZaplatenaHodnota)
                Assert.Equal(5D, zbierka.ChybajucaHodnota)
                Assert.Equal(1, zbierka.pocetUzZapltenychClenov)
                Assert.Equal(New Date(2026, 3, 10), zbierka.DatumPoslPlatby)
                Dim zaplatena = zbierka.Platby.Cast(Of tMelvavelPlatba)().Single(Function(p) p.Zaplatene)
                Assert.Equal("Kmeť", zaplatena.Osoba.Priezvisko)
            End Using
        End Using
    End Sub

    ''' <summary>Presses the panel's button; when the edit form of type T opens, vypln runs on it; waits until it is closed.</summary>
    Private Shared Sub Otvor(Of T As Form)(tlacidlo As DevExpress.XtraBars.BarItem, vypln As Action(Of T))
        Dim otvoreny As Boolean = False
        Using KedSaOtvori(Of T)(Sub(f)
                                    otvoreny = True
                                    vypln(f)
                                End Sub)
            tlacidlo.PerformClick()
            Cakaj(Function() If(otvoreny AndAlso Not Application.OpenForms.OfType(Of T)().Any(Function(x) x.Visible), "zatvorene", Nothing))
        End Using
        Assert.True(otvoreny, GetType(T).Name & " did not open")
    End Sub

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
