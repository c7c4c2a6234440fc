Option Strict Off

Imports ObneDor.SelneRix.Win

''' <summary>014's CMMS windows (issue 21), opened in the running main window from their menu items.</summary>
Public Class CmmsOknaTesty

    ''' <summary>
    ''' With the CMMS module on (the main window then registers its windows, InitMdiOknaCMMS), "Stroje a zariadenia"
    ''' opens GridCmmsZariadenie; Nový opens EditCmmsZariadenie, the user enters the register number and name and saves.
    ''' On the equipment's "Poruchy" tab Nový opens EditPoziadavka for that equipment; the user reports a fault. Then
    ''' "Poruchy a požiadavky" opens GridPoruchy with the fault; Oprava opens it, the user ticks it done with a note and
    ''' saves. The equipment and its closed fault are then in the database.
    ''' </summary>
    <Fact>
    Public Sub Zariadenie_PoruchaNahlasenaAUzavreta_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            Dim otvorene As New List(Of String)
            Dim pravidla As New List(Of String)
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        ' The company, whose equipment a new piece is (EditCmmsZariadenie fills it in).
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Cmms = True
                        okno.PripravOknaNaMenu()
                        Krok("start")
                        ' The equipment.
                        Dim grid = Otvor(okno, "BarCmmsAgendyZariadenia", "GridCmmsZariadenie")
                        Dim panel = Vsetky(grid).OfType(Of uPanelGridZariadenieCMMS)().First()
                        Uloz(Of EditCmmsZariadenie)(otvorene, Sub() panel.BarButtonItemNovy.PerformClick(),
                            Sub(f)
                                CrmOknaTesty.Zadaj(f, "BTextEditEvidencneCislo", "KOT-01")
                                CrmOknaTesty.Zadaj(f, "BTextEditNazov", "Kotol K1")
                            End Sub)
                        Krok("zariadenie")
                        ' The fault, reported on the equipment's tab.
                        Dim karty = Vsetky(grid).OfType(Of bXtraTabControl)().First()
                        karty.SelectedTabPage = karty.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage)().First(Function(p) p.Name = "BXtraTabPagePoruchy")
                        Dim poruchyZariadenia As uPanelGridPoruchy = Cakaj(Function() Vsetky(grid).OfType(Of uPanelGridPoruchy)().FirstOrDefault())
                        Uloz(Of EditPoziadavka)(otvorene, Sub() poruchyZariadenia.BarButtonItemNovy.PerformClick(),
                            Sub(f)
                                CrmOknaTesty.Zadaj(f, "BImageComboBoxEditZadanie", eTypHlasenia.Porucha)
                                CrmOknaTesty.Zadaj(f, "BMemoEditPopis", "Netesní ventil")
                            End Sub)
                        Krok("porucha")
                        ' The fault closed from the faults' list.
                        Dim gridPoruchy = Otvor(okno, "BarCmmsAgendyPoruchyPoziadavky", "GridPoruchy")
                        Dim poruchy = Vsetky(gridPoruchy).OfType(Of uPanelGridPoruchy)().First()
                        Uloz(Of EditPoziadavka)(otvorene, Sub() poruchy.BarButtonItemOprava.PerformClick(),
                            Sub(f)
                                CrmOknaTesty.Zadaj(f, "BCheckEditDokoncene", True)
                                CrmOknaTesty.Zadaj(f, "BMemoEditPopisDokonc", "Vymenené tesnenie")
                            End Sub)
                        Krok("uzavreta")
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Assert.Equal({"EditCmmsZariadenie", "EditPoziadavka", "EditPoziadavka"}, otvorene)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim zariadenie = New XPCollection(Of tZariadenie)(uow).FirstOrDefault(Function(o) o.EvidencneCislo = "KOT-01")
                Assert.NotNull(zariadenie)
                Assert.Equal("Kotol K1", zariadenie.Nazov)
                Dim porucha = New XPCollection(Of tUloha)(uow).Single(Function(o) o.Cmms)
                Assert.Equal(zariadenie.Oid, porucha.Zariadenie.Oid)
                Assert.Equal("Netesní ventil", porucha.PopisUlohy)
                Assert.True(porucha.Dokoncene)
                Assert.Equal("Vymenené tesnenie", porucha.PopisAktivity)
            End Using
        End Using
    End Sub

    ''' <summary>Clicks the menu item as the main window's menu does; the window of the given type comes up.</summary>
    Private Shared Function Otvor(okno As frmMDIEcoSunMain, polozka As String, typOkna As String) As Form
        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem With {.Name = polozka}, Nothing))
        Dim f As Form = Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType.Name = typOkna))
        Assert.True(f IsNot Nothing, typOkna & " did not open from " & polozka)
        Return f
    End Function

    ''' <summary>Presses the button; when the edit form opens, vypln fills it and Uložiť a zavrieť is pressed; waits until it closes.</summary>
    Private Shared Sub Uloz(Of T As _frmEditDetail)(otvorene As List(Of String), tlacidlo As Action, vypln As Action(Of T))
        Dim otvoreny As Boolean = False
        Using KedSaOtvori(Of T)(
            Sub(f)
                otvoreny = True
                otvorene.Add(f.GetType.Name)
                vypln(f)
                f.BarButtonItemUlozZavri.PerformClick()
            End Sub)
            tlacidlo()
            Cakaj(Function() If(otvoreny AndAlso Not Application.OpenForms.OfType(Of T)().Any(Function(x) x.Visible), "zatvorene", Nothing))
        End Using
    End Sub

    ''' <summary>Prints the step reached and the windows open (the run's log shows where a run stopped).</summary>
    Friend Shared Sub Krok(krok As String)
        Console.WriteLine("Krok " & krok & ": " & String.Join(", ", Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Visible).Select(Function(x) x.GetType.Name)))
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
