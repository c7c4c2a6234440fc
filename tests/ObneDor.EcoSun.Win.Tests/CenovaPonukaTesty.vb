' An xUnit test that starts the program, seeds a company, a customer, a warehouse, a 23 % VAT
' rate, a catalogue item and its stock card, then drives the quotation list and its edit forms as
' a user would and checks what was stored. KedSaOtvori handlers run when a form of their type
' opens: the EditCP handler fills the header, then arms an EditPolCP handler and presses Nový on
' the items tab. The handlers share state with the test body through otvorene, chyba,
' polozkaHotova and the seeded Oids. Errors caught inside the handlers are stored and rethrown
' only after the program has stopped. Option Strict Off allows the late-bound EditValueObject call
' on the customer lookup.
Option Strict Off

Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>A quotation (issue 23): 002's EditCP opened from "Cenové ponuky" of the trade module's menu.</summary>
Public Class CenovaPonukaTesty

    ''' <summary>
    ''' "Cenové ponuky" (GridCP), Nový: the quotation type and the customer; on the items tab Nový opens EditPolCP: the
    ''' warehouse and the stock card picked, 2 pieces at 10.00; Uložiť a zavrieť on both. The quotation is stored with its
    ''' customer and its line of the card, base 20.00, VAT 23 % 4.60, 24.60 with VAT.
    ''' </summary>
    <Fact>
    Public Sub CenovaPonuka_PolozkaZoSkladovejKarty_UlozisaSoSumami()
        ' Collects the type name of each EditCP that opens. EditPolCP is not added, so the final
        ' check expects exactly one entry.
        Dim otvorene As New List(Of String)
        Dim pravidla As New List(Of String)
        Dim chyba As Exception = Nothing
        ' Only keys leave the setup unit of work, because its objects go with it at End Using. The
        ' forms look the objects up again in their own sessions.
        Dim skladOid, kartaOid, orgOid As Guid
        Using s As New EcoSunStart()
            ' The start dialog is dismissed with its cancel button so that the main window can
            ' come up.
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Stavby Hron s.r.o.", .ICO = "36000011"}
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            ' The validity range spans the run's date, so this rate applies. 20.00
                            ' × 23 % gives the expected 4.60.
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "CEM-25", .Nazov = "Cement 25 kg", .DphSadzba = dph, .MJ = New tMJ(uow) With {.Kod = "ks"}, .CenaBezDph1 = 10D, .CenaDph1 = 12.3D}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "CEM-25", .Nazov = "Cement 25 kg"}
                            uow.CommitChanges()
                            ' The company is fetched by key into the settings' own session, not
                            ' taken from the unit of work that closes below.
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            skladOid = sklad.Oid
                            kartaOid = karta.Oid
                            orgOid = org.Oid
                        End Using
                        ' The trade module with its quotations, and its rights.
                        s.AppData.Nastavenia.Global.FenrevelModulyCPCD = True
                        SkladPohybyTesty.ZapniSklad(s)
                        ' The MDI windows are registered only when the quotation item is not
                        ' registered yet.
                        If Not bMDIMain.Okna.ContainsKey("BarOASISVstupyDokladyCPDPonuky") Then MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        ' A bar item carrying only the item's name is enough for ClickSpustForm to
                        ' pick the window, as a menu click would.
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVstupyDokladyCPDPonuky"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridCP)().FirstOrDefault())
                        Assert.True(grid IsNot Nothing, "Cenové ponuky opened no list")
                        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridCP)().First()
                        Using KedSaOtvori(Of EditCP)(
                            Sub(f)
                                otvorene.Add(f.GetType.Name)
                                Try
                                    Dim typy = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, "BLookUpTypDokladu").Properties.DataSource, IEnumerable)
                                    CrmOknaTesty.Zadaj(f, "BLookUpTypDokladu", typy.Cast(Of Object)().First())
                                    Dim lookup As Object = f.Controls.Find("BSearchLookUpEditOrganizacia", True).First()
                                    ' The customer is loaded through the form's own unit of work,
                                    ' so it belongs to the session the form saves.
                                    lookup.EditValueObject = f.EditUnitOfWork.GetObjectByKey(Of tOrganizacia)(orgOid)
                                    ' The items tab's list can appear after a delay, so the test
                                    ' waits for it.
                                    Dim polozky = CrmOknaTesty.Cakaj(Function() CrmOknaTesty.Vsetky(f).OfType(Of uPanelGridPol)().FirstOrDefault())
                                    Assert.True(polozky IsNot Nothing, "the items tab has no list")
                                    Dim polozkaHotova As Boolean = False
                                    Using KedSaOtvori(Of EditPolCP)(
                                        Sub(p)
                                            Try
                                                Dim sklady = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(p, "BLookUpEditXpcSklad").Properties.DataSource, IEnumerable)
                                                ' The warehouse is picked from the lookup's own data
                                                ' source, matched by key.
                                                CrmOknaTesty.Zadaj(p, "BLookUpEditXpcSklad", sklady.Cast(Of tSklad)().First(Function(x) x.Oid = skladOid))
                                                CrmOknaTesty.Zadaj(p, "BSearchLookUpEditKarta", kartaOid)
                                                CrmOknaTesty.Zadaj(p, "BCalcEditKusy", 2D)
                                                CrmOknaTesty.Zadaj(p, "BCalcEditCena", 10D)
                                                p.BarButtonItemUlozZavri.PerformClick()
                                            Catch ex As Exception
                                                chyba = ex
                                                p.Close()
                                            Finally
                                                ' This flag is set in Finally so the wait ends
                                                ' whether the item succeeded or failed.
                                                polozkaHotova = True
                                            End Try
                                        End Sub)
                                        polozky.BarButtonItemNovy.PerformClick()
                                        ' Cakaj stops only on a value that is not Nothing, so the
                                        ' condition returns a string.
                                        CrmOknaTesty.Cakaj(Function() If(polozkaHotova AndAlso Not Application.OpenForms.OfType(Of EditPolCP)().Any(Function(x) x.Visible), "hotovo", Nothing))
                                    End Using
                                    ' The quotation is saved only if its item went through.
                                    ' Otherwise the Finally block closes the form.
                                    If chyba Is Nothing Then f.BarButtonItemUlozZavri.PerformClick()
                                Catch ex As Exception
                                    chyba = ex
                                Finally
                                    If Not f.IsDisposed AndAlso f.Visible Then
                                        f.SkonciBezZmien = True
                                        f.Close()
                                    End If
                                End Try
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            ' The Count check keeps the wait from ending before EditCP has even
                            ' opened.
                            CrmOknaTesty.Cakaj(Function() If(otvorene.Count > 0 AndAlso Not Application.OpenForms.OfType(Of EditCP)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            ' The handler's exception is wrapped as the inner exception, after the program has
            ' stopped.
            If chyba IsNot Nothing Then Throw New Exception("the quotation form failed", chyba)
            ' The message adds the program's Hlasky to show why a run went wrong.
            Assert.True({"EditCP"}.SequenceEqual(otvorene), String.Join(", ", otvorene) & " | " & String.Join(" | ", s.Hlasky))
            Assert.Empty(pravidla)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                ' Single also checks that exactly one quotation was stored.
                Dim ponuka = New XPCollection(Of tDokladCP)(uow).Single()
                Assert.Equal("Stavby Hron s.r.o.", ponuka.Organizacia.Nazov)
                Dim riadok = ponuka.Polozky.Cast(Of tPolCPCD)().Single()
                Assert.Equal(kartaOid, riadok.SkladKarta.Oid)
                Assert.Equal({20D, 4.6D, 24.6D}, {ponuka.ZakladZakladna, ponuka.DphZakladna, ponuka.CelkomZakladna})
            End Using
        End Using
    End Sub
End Class
