' Drives a production order through the real windows, from entry to the receipt of finished goods,
' and then checks the stored result. The test seeds its records in one unit of work, turns on the
' trade module and opens the order list. It then calls NovyPrikaz, the ticket generation, Skenuj
' and PrijemHV on the list's panel, and each step needs the state the one before it left. Each
' helper registers a handler for the window it expects and presses the button that opens it. It
' then waits on a flag the handler sets, and exceptions caught in handlers are kept and rethrown
' after the wait. The final assertions read the database in a fresh unit of work after the run
' ends.
Option Strict Off

Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' Production (002 GridVyrobnyPrikaz/EditVyrobnyPrikaz with EditPolVyrobnyPrikaz, the order list's "Skenovanie výrobných
''' operácií" window VyrobnyPrikazSkenovanieVyrobnychOperacii and its "Príjem HV" button), reached through 002's window
''' bridge from the trade module's menu item "Výrobné príkazy" as a user enters them.
''' </summary>
Public Class VyrobaTesty

    ''' <summary>
    ''' A product with two operations in its norm (1 Rezanie, 2 Zváranie), the order type 700-00 receiving into 152-00.
    ''' "Výrobné príkazy": Nový, type and warehouse, on the items tab Nový: the product's card, 4 pieces; saved. The
    ''' order's two operation tickets made with "Vygenerovať UL". "Skenovanie výrobných operácií" typed by hand as the scanner types:
    ''' the worker's badge, the order's start (VP-n~0), operation 1 and operation 2 (VP-n~1, VP-n~2): both operations
    ''' carry the worker and a date and the order is finished. "Príjem HV", the date confirmed: the receipt from
    ''' production holds the 4 pieces and the product's stock card holds 4.
    ''' </summary>
    <Fact>
    Public Sub VyrobnyPrikaz_DveOperacieNaskenovane_PrijemHotovehoVyrobku()
        ' These keys are kept because the objects belong to units of work that are disposed inside
        ' the run, while the assertions after the run need to find the same records again.
        Dim kartaOid, vpOid As Guid
        ' Filled by ZachytPravidla during order entry only, and the test requires it to stay
        ' empty.
        Dim pravidla As New List(Of String)
        Using s As New EcoSunStart()
            ' The handler presses BSimpleButtonZrusit on ZaciatokEcoSun whenever that window shows
            ' during start.
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' These keys leave the seeding unit of work so the UI steps can pick the
                        ' same warehouse and order type.
                        Dim skladOid, typVP As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Kovovýroba Brezno s.r.o.", .ICO = "31333532"}
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim mj As New tMJ(uow) With {.Kod = "ks"}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "STOL-1", .Nazov = "Stolík kovový", .DphSadzba = dph, .MJ = mj}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "STOL-1", .Nazov = "Stolík kovový"}
                            Dim rezanie As New tVyrobnaOperacia(uow) With {.Kod = "REZ", .Nazov = "Rezanie"}
                            Dim zvaranie As New tVyrobnaOperacia(uow) With {.Kod = "ZVA", .Nazov = "Zváranie"}
                            ' The norm gives the product's operations in iPoradieRiadku order 1
                            ' and 2, which the test later matches with tickets numbered 1 and 2
                            ' and scan suffixes ~1 and ~2.
                            Dim n1 As New tVykonovaNorma(uow) With {.Vyrobok = katalog, .Operacia = rezanie, .iPoradieRiadku = 1, .Nazov = "Rezanie"}
                            Dim n2 As New tVykonovaNorma(uow) With {.Vyrobok = katalog, .Operacia = zvaranie, .iPoradieRiadku = 2, .Nazov = "Zváranie"}
                            ' OSC 1001 is the badge code typed first in the scan, and each
                            ' ticket's worker is checked for it at the end.
                            Dim pracovnik As New tOsoba(uow) With {.Priezvisko = "Kováč", .OSC = 1001, .Organizacia = firma}
                            ' The order type's production parameters: the finished goods are received on 152-00.
                            Dim vp = New XPQuery(Of tDokladTyp)(uow).First(Function(d) d.Kod = "700-00")
                            ' First throws if either code is missing, so the database must already
                            ' hold the types 700-00 and 152-00.
                            vp.protiTypCP_Obj = New XPQuery(Of tDokladTyp)(uow).First(Function(d) d.Kod = "152-00")
                            ' The commit comes before the lookup below, because another session
                            ' can load the organisation by key only once it is stored.
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            skladOid = sklad.Oid
                            kartaOid = karta.Oid
                            typVP = vp.Oid
                        End Using
                        ' This must run before the menu click, since it registers the MDI windows
                        ' that the name BarOASISVP opens.
                        ZapniVyrobu(s)
                        ' Only the item's Name is set, which is what ClickSpustForm is given to
                        ' pick the window.
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVP"}, Nothing))
                        ' The list may appear only after further messages are processed, and Cakaj
                        ' gives Nothing when nothing shows within its wait, hence the assertion.
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridVyrobnyPrikaz)().FirstOrDefault(Function(f) f.Visible))
                        Assert.True(grid IsNot Nothing, "Výrobné príkazy opened no list")
                        ' This panel holds every toolbar button used by the later steps.
                        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridVyrobnyPrikaz)().First()
                        Using ZachytPravidla(pravidla)
                            NovyPrikaz(panel, typVP, skladOid, kartaOid, 4D)
                        End Using
                        ' "Vygenerovať UL": the order's tickets, one per operation of the product's norm.
                        DirectCast(Clen(panel, "BarButtonItemVygenerovatUL"), DevExpress.XtraBars.BarButtonItem).PerformClick()
                        Dim cislo As Long
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            ' Single fails if order entry stored no order or more than one.
                            Dim prikaz = New XPQuery(Of tVyrobnyPrikaz)(uow).Single()
                            Assert.Equal(4D, prikaz.Polozka.Prijem)
                            ' The ticket numbers are sorted before comparing, so the collection's
                            ' own order does not matter.
                            Assert.Equal({1D, 2D}, prikaz.UkoloveListky.OfType(Of tUkolovyListok)().Select(Function(u) u.PoradoveCislo).OrderBy(Function(x) x).ToArray())
                            vpOid = prikaz.Oid
                            ' The number builds the scan codes: with Cislo 5 they are VP-5~0,
                            ' VP-5~1 and VP-5~2.
                            cislo = prikaz.Cislo
                        End Using
                        ' The grid is refreshed so it reflects the stored order and tickets before
                        ' the scanning window opens from this panel.
                        panel.RefreshGrid()
                        ' The order of codes matters: the badge, then the start ~0, then the
                        ' operations in sequence.
                        Skenuj(panel, {"1001", "VP-" & cislo & "~0", "VP-" & cislo & "~1", "VP-" & cislo & "~2"})
                        ' Runs only after the last scan has reported the end of production.
                        PrijemHV(panel)
                        grid.Close()
                    End Sub)
            End Using
            ' Checked after the run, so anything recorded fails the test here rather than inside a
            ' callback.
            Assert.Empty(pravidla)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim prikaz = uow.GetObjectByKey(Of tVyrobnyPrikaz)(vpOid)
                Assert.True(prikaz.DatumVyroby.IsNotEmpty(), "the order was not started")
                Assert.True(prikaz.DatumUkoncenia.IsNotEmpty(), "the order was not finished")
                ' Every ticket must be marked done and carry the worker with badge 1001.
                Assert.All(prikaz.UkoloveListky.OfType(Of tUkolovyListok)(), Sub(u) Assert.True(u.JeUkoncenaOperacia AndAlso u.Pracovnik.OSC = 1001, "operation " & u.PoradoveCislo & " not reported done"))
                Assert.Equal("V", prikaz.Stav)
                Assert.NotNull(prikaz.DokladPrijemHV)
                ' Only movements on the product's card are counted, and exactly one is expected.
                Dim pohyby = New XPQuery(Of tPolFS)(uow).Where(Function(p) p.SkladKarta.Oid = kartaOid).ToList()
                Assert.Single(pohyby)
                Assert.Equal(4D, pohyby(0).Prijem)
                ' The movement's document must be this order's receipt, which ties the stock to
                ' the order.
                Assert.Equal(prikaz.DokladPrijemHV.Oid, pohyby(0).DokladPI.Oid)
                ' The card was created with no movements, so one receipt of 4 must leave its state
                ' at 4.
                Assert.Equal(4D, uow.GetObjectByKey(Of tKartaSkladova)(kartaOid).Stav)
            End Using
        End Using
    End Sub

    ''' <summary>The trade module with its production on (a receipt without a transfer allowed) and its rights given.</summary>
    Friend Shared Sub ZapniVyrobu(s As EcoSunStart)
        ' The module switches and settings are set in memory before the rights are built from
        ' them.
        s.AppData.SpolocneAppData.Moduly.Fenrevel = True
        s.AppData.Nastavenia.Global.FenrevelModulySklad = True
        s.AppData.Nastavenia.Global.FenrevelModulyRozsirenaVyroba = True
        ' This allows the finished-goods receipt without a transfer, which PrijemHV relies on.
        s.AppData.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu = True
        ' The rights list must exist before each user's rights are initialised from it.
        OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
        Using uow As New UnitOfWorkSun(s.AppData)
            ' ToList takes a snapshot of the users before the loop changes and commits their
            ' rights.
            For Each u As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                Opravnenie.InicializujOpravneniaSolo(u, uow)
            Next
            uow.CommitChanges()
        End Using
        ' The current user's rights are reloaded so the menu items the test presses are allowed.
        s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
        ' The windows are registered only when BarOASISVP is not already in the shared dictionary,
        ' so repeated calls skip it.
        If Not bMDIMain.Okna.ContainsKey("BarOASISVP") Then MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
    End Sub

    ''' <summary>Nový: type and warehouse; items tab, Nový: warehouse, card, pieces; Uložiť a zavrieť on the item and the order.</summary>
    Friend Shared Sub NovyPrikaz(panel As uPanelGridVyrobnyPrikaz, typ As Guid, sklad As Guid, karta As Guid, kusy As Decimal)
        ' Failures inside the form handlers are kept here and rethrown after the wait, so they
        ' surface as test errors.
        Dim chyba As Exception = Nothing
        ' Set in a Finally, so the wait below ends whether filling succeeded or failed.
        Dim hotovo As Boolean = False
        Using KedSaOtvori(Of EditVyrobnyPrikaz)(
            Sub(f)
                Try
                    ' The lookup is given the tDokladTyp instance from its own data source, chosen
                    ' by Oid, rather than the key.
                    Dim typy = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, "BLookUpTypDokladu").Properties.DataSource, IEnumerable)
                    CrmOknaTesty.Zadaj(f, "BLookUpTypDokladu", typy.Cast(Of tDokladTyp)().First(Function(t) t.Oid = typ))
                    CrmOknaTesty.Zadaj(f, "BLookUpEditXpcSklad", sklad)
                    ' The items tab's list is awaited because it may be created only after the
                    ' form has shown.
                    Dim polozky = CrmOknaTesty.Cakaj(Function() CrmOknaTesty.Vsetky(f).OfType(Of uPanelGridPol)().FirstOrDefault())
                    Assert.True(polozky IsNot Nothing, "the items tab has no list")
                    Dim polozkaHotova As Boolean = False
                    ' The handler is registered before Nový is pressed on the items list.
                    Using KedSaOtvori(Of ObneDor.SelneRix.Win.Fenrevel.EditPolVyrobnyPrikaz)(
                        Sub(p)
                            Try
                                Dim sklady = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(p, "BLookUpEditXpcSklad").Properties.DataSource, IEnumerable)
                                CrmOknaTesty.Zadaj(p, "BLookUpEditXpcSklad", sklady.Cast(Of tSklad)().First(Function(x) x.Oid = sklad))
                                CrmOknaTesty.Zadaj(p, "BSearchLookUpEditKarta", karta)
                                CrmOknaTesty.Zadaj(p, "BCalcEditNajdeneKusy", kusy)
                                p.BarButtonItemUlozZavri.PerformClick()
                            Catch ex As Exception
                                chyba = ex
                                ' On failure the item window is closed, so the wait for it can
                                ' end.
                                p.Close()
                            Finally
                                polozkaHotova = True
                            End Try
                        End Sub)
                        polozky.BarButtonItemNovy.PerformClick()
                        ' The wait ends only when the handler has finished and no item window is
                        ' still visible.
                        CrmOknaTesty.Cakaj(Function() If(polozkaHotova AndAlso Not Application.OpenForms.OfType(Of ObneDor.SelneRix.Win.Fenrevel.EditPolVyrobnyPrikaz)().Any(Function(x) x.Visible), "hotovo", Nothing))
                    End Using
                    ' The order is saved only if the item step left no error.
                    If chyba Is Nothing Then f.BarButtonItemUlozZavri.PerformClick()
                Catch ex As Exception
                    chyba = ex
                Finally
                    ' A form still open after an error is closed, so the outer wait can end.
                    If f.Visible Then f.Close()
                    hotovo = True
                End Try
            End Sub)
            panel.BarButtonItemNovy.PerformClick()
            CrmOknaTesty.Cakaj(Function() If(hotovo, "hotovo", Nothing))
        End Using
        ' The kept error is wrapped as the inner exception, which preserves its stack.
        If chyba IsNot Nothing Then Throw New Exception("the production order failed", chyba)
        ' Hotovo stays False only if the order form never opened within the wait.
        Assert.True(hotovo, "the production order form did not open")
    End Sub

    ''' <summary>
    ''' The order list's "Skenovanie výrobných operácií": each code typed into the input field and Enter pressed, as the
    ''' hand scanner types it; the status line tells what was recorded.
    ''' </summary>
    Private Shared Sub Skenuj(panel As uPanelGridVyrobnyPrikaz, kody As String())
        Dim chyba As Exception = Nothing
        Dim stavy As New List(Of String)
        Dim hotovo As Boolean = False
        Using KedSaOtvori(Of VyrobnyPrikazSkenovanieVyrobnychOperacii)(
            Sub(f)
                Try
                    ' The input field is reached through Clen, because it is not a public member
                    ' of the window.
                    Dim vstup = DirectCast(Clen(f, "BTextEditVstup"), DevExpress.XtraEditors.TextEdit)
                    For Each kod In kody
                        f.Activate()
                        vstup.Focus()
                        ' Focus takes effect through the message loop, so the loop runs until the
                        ' editor is active.
                        CrmOknaTesty.Cakaj(Function() If(vstup.IsEditorActive, "ano", Nothing))
                        Assert.True(vstup.IsEditorActive, "the scan field has no focus")
                        vstup.EditValue = kod
                        Dim msg As New Message()
                        Dim spracovane = f.GetType().GetMethod("ProcessCmdKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                        ' Enter is delivered by invoking the form's non-public ProcessCmdKey with
                        ' an empty Message and Keys.Enter, which is where the window handles it.
                        spracovane.Invoke(f, New Object() {msg, Keys.Enter})
                        ' A cleared field shows that the code was consumed.
                        Assert.Equal(String.Empty, vstup.EditValue)
                        stavy.Add(kod & ": " & DirectCast(Clen(f, "SimpleLabelItemStatus"), DevExpress.XtraLayout.BaseLayoutItem).Text)
                        Console.WriteLine("Sken " & stavy.Last())
                    Next
                Catch ex As Exception
                    chyba = ex
                Finally
                    ' The window is closed in every case, so the wait below ends.
                    f.Close()
                    hotovo = True
                End Try
            End Sub)
            DirectCast(Clen(panel, "BarButtonItemSkenovanieVyrobnychOperacii"), DevExpress.XtraBars.BarButtonItem).PerformClick()
            CrmOknaTesty.Cakaj(Function() If(hotovo, "hotovo", Nothing))
        End Using
        If chyba IsNot Nothing Then Throw New Exception("scanning failed", chyba)
        Assert.True(hotovo, "the scanning window did not open")
        ' The fourth code "VP-5~2" split on "-" gives "5~2", so the expected text is "VP-5~2:
        ' Operácia bola zaznamenaná, ukončenie výroby.".
        Assert.Equal("VP-" & kody(3).Split("-"c)(1) & ": Operácia bola zaznamenaná, ukončenie výroby.", stavy(3))
    End Sub

    ''' <summary>"Príjem HV" on the order: the receipt date asked is confirmed, the generated documents' list closed.</summary>
    Friend Shared Sub PrijemHV(panel As uPanelGridVyrobnyPrikaz)
        Dim datumPotvrdeny As Boolean = False
        Dim zoznamZavrety As Boolean = False
        ' The date dialog is found by its caption from timer ticks every 150 ms, which run while
        ' the click below is being handled.
        Using datum As New Timer With {.Interval = 150}
            AddHandler datum.Tick,
                Sub()
                    Dim f = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.Text = "Vygenerovať príjem HV a výdaj zo skladu NV")
                    If f Is Nothing Then Return
                    ' The timer is stopped before clicking, so a later tick cannot confirm a
                    ' second time.
                    datum.Stop()
                    datumPotvrdeny = True
                    DirectCast(f.AcceptButton, Button).PerformClick()
                End Sub
            datum.Start()
            ' The generated documents' list is closed as soon as it opens, and the flag records
            ' that it appeared.
            Using KedSaOtvori(Of VydajkyVyrobaPoGenerovani)(Sub(f)
                                                                zoznamZavrety = True
                                                                f.Close()
                                                            End Sub)
                ' Both handlers must be in place before this click.
                DirectCast(Clen(panel, "BarButtonItemGenPrijemHV"), DevExpress.XtraBars.BarButtonItem).PerformClick()
            End Using
        End Using
        Assert.True(datumPotvrdeny, "the receipt date was not asked")
        Assert.True(zoznamZavrety, "no documents were generated")
    End Sub

    ''' <summary>A designer member of the window (Friend in 002), by its name.</summary>
    Friend Shared Function Clen(o As Object, meno As String) As Object
        ' GetProperty returns Nothing for an unknown name, so a wrong name ends in a
        ' NullReferenceException at GetValue.
        Return o.GetType().GetProperty(meno, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(o)
    End Function
End Class
