' Runs the inventory windows end to end: it seeds a warehouse card holding 10 pieces, opens the
' inventory list through the main window, records an inventory that finds 7 pieces, then generates
' the difference document from the same list. Handlers registered with KedSaOtvori fill in each
' form as it opens, store any exception in chyba and close their form, so each waiting loop can
' end even after a failure. After the windows run, the test checks the order of opened forms, the
' captured rules, the success message, and the stored inventory, issue row and card balance.
Option Strict Off

Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>An inventory document with its difference posted (issue 23): 002 GridInventurneDoklady, FormRozdielovyID.</summary>
Public Class InventuraTesty

    ''' <summary>
    ''' The card SKR-10 of the main warehouse holds 10 pieces. "Inventúra" (the warehouse of the list's switch), Nový:
    ''' the type and inventory number 1; on the items tab Nový: the card picked, 7 pieces found; item and document saved.
    ''' The list's "Rozdielový inventúrny doklad" (FormRozdielovyID, 041 RozdielovyInvDokladHelper): inventory 1 and
    ''' the issue type 250-00 picked, today's date entered, "Vytvoriť doklad": an internal issue of the warehouse with the difference, 3
    ''' pieces of the card, is stored; the card then holds 7.
    ''' </summary>
    <Fact>
    Public Sub Inventura_Manko_RozdielovyDokladVydaSkladu()
        ' The Oids are copied out of the seeding unit of work so the windows and the final checks
        ' can find the same records through other sessions.
        Dim kartaOid, skladOid, typVI As Guid
        Dim pravidla As New List(Of String)
        ' Carries an exception caught inside a form handler out to the end of the test, where it
        ' is rethrown wrapped; a later failure overwrites an earlier one.
        Dim chyba As Exception = Nothing
        ' Each edit form's handler adds its type name as it starts; the check expects exactly
        ' EditInventura then FormRozdielovyID, so a repeated or extra open fails.
        Dim otvorene As New List(Of String)
        Using s As New EcoSunStart()
            ' The start-up window is dismissed with its cancel button so the main window can come
            ' up.
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Železiarstvo Zvolen s.r.o.", .ICO = "31333532"}
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "SKR-10", .Nazov = "Skrutka M10", .DphSadzba = dph, .MJ = New tMJ(uow) With {.Kod = "ks"}}
                            ' Stav00 = 10 is the card's starting balance; with 7 pieces found the
                            ' difference is 10 − 7 = 3, the issue quantity checked at the end.
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "SKR-10", .Nazov = "Skrutka M10", .Stav00 = 10D}
                            ' The issue type is picked later in the difference form and compared
                            ' with the type of the generated issue document.
                            typVI = SkladPohybyTesty.Typ(uow, eTpoh.VI).Oid
                            uow.CommitChanges()
                            ' The own organization is loaded by its Oid in the settings' own
                            ' session, as the seeding unit of work is disposed after this block.
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            skladOid = sklad.Oid
                            kartaOid = karta.Oid
                        End Using
                        SkladPohybyTesty.ZapniSklad(s)
                        ' Window registration runs only when the inventory key is absent from
                        ' bMDIMain.Okna.
                        If Not bMDIMain.Okna.ContainsKey("BarOASISVstupyDokladyInventura") Then MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        ' Rules captured while the windows run land in pravidla, which must stay
                        ' empty.
                        Using ZachytPravidla(pravidla)
                            ' A bar item carrying only the window's key is passed to
                            ' ClickSpustForm, as a menu click would.
                            okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVstupyDokladyInventura"}, Nothing))
                            Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridInventurneDoklady)().FirstOrDefault())
                            Assert.True(grid IsNot Nothing, "Inventúra opened no list")
                            Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridInvDoklad)().First()
                            ' The list's warehouse switch (it starts on "(Všetky sklady)"): the main warehouse.
                            Dim prepinac = DirectCast(panel.BarManagerGrid.Items.First(Function(i) i.Name = "BarEditItemSklad"), DevExpress.XtraBars.BarEditItem)
                            ' The combo item is matched by Oid late-bound, which Option Strict Off
                            ' allows; the new inventory is then expected to belong to this
                            ' warehouse.
                            prepinac.EditValue = DirectCast(prepinac.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox).Items.Cast(Of Object)().First(Function(x) x.Oid = skladOid)
                            ' The Finally closes the form with SkonciBezZmien when saving left it
                            ' open, so the wait for closing ends even after a failure.
                            Using KedSaOtvori(Of EditInventura)(
                                Sub(f)
                                    otvorene.Add(f.GetType.Name)
                                    Try
                                        Dim typy = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, "BLookUpTypDokladu").Properties.DataSource, IEnumerable)
                                        ' The first document type in the lookup's data source is
                                        ' entered.
                                        CrmOknaTesty.Zadaj(f, "BLookUpTypDokladu", typy.Cast(Of Object)().First())
                                        CrmOknaTesty.Zadaj(f, "BTextEditCisloInv", 1)
                                        Dim polozky = CrmOknaTesty.Cakaj(Function() CrmOknaTesty.Vsetky(f).OfType(Of uPanelGridPol)().FirstOrDefault())
                                        Assert.True(polozky IsNot Nothing, "the items tab has no list")
                                        Dim polozkaHotova As Boolean = False
                                        Using KedSaOtvori(Of EditPolInv)(
                                            Sub(p)
                                                ' polozkaHotova is set in Finally so the wait for
                                                ' the item form ends whether saving worked or not.
                                                Try
                                                    CrmOknaTesty.Zadaj(p, "BSearchLookUpEditKarta", kartaOid)
                                                    CrmOknaTesty.Zadaj(p, "BCalcEditNajdeneKusy", 7D)
                                                    p.BarButtonItemUlozZavri.PerformClick()
                                                Catch ex As Exception
                                                    chyba = ex
                                                    p.Close()
                                                Finally
                                                    polozkaHotova = True
                                                End Try
                                            End Sub)
                                            ' Nový on the items tab opens EditPolInv, which the
                                            ' handler above fills.
                                            polozky.BarButtonItemNovy.PerformClick()
                                            CrmOknaTesty.Cakaj(Function() If(polozkaHotova AndAlso Not Application.OpenForms.OfType(Of EditPolInv)().Any(Function(x) x.Visible), "hotovo", Nothing))
                                        End Using
                                        ' The document is saved only when the item succeeded;
                                        ' otherwise the outer Finally closes it unsaved.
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
                                ' The wait ends once EditInventura has opened and no visible one
                                ' remains.
                                CrmOknaTesty.Cakaj(Function() If(otvorene.Count > 0 AndAlso Not Application.OpenForms.OfType(Of EditInventura)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                            End Using
                            ' Leaves the start callback early; the stored error is rethrown after
                            ' it.
                            If chyba IsNot Nothing Then Return
                            ' The difference document: the inventory of the list's warehouse and the issue type.
                            Using KedSaOtvori(Of FormRozdielovyID)(
                                Sub(f)
                                    otvorene.Add(f.GetType.Name)
                                    Try
                                        Dim inventury = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, "BLookUpEditXpcCisloInv").Properties.DataSource, IEnumerable)
                                        ' Single demands exactly one inventory in the lookup, the
                                        ' one just saved.
                                        CrmOknaTesty.Zadaj(f, "BLookUpEditXpcCisloInv", inventury.Cast(Of tDokladInventura)().Single())
                                        CrmOknaTesty.Zadaj(f, "BLookUpEditXpcTypDokladu", typVI)
                                        CrmOknaTesty.Zadaj(f, "BDateEditInvDate", Date.Today)
                                        Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "BSimpleButtonVytvorDoklad").PerformClick()
                                    Catch ex As Exception
                                        chyba = ex
                                    Finally
                                        ' The form is closed in every case so the click below
                                        ' returns.
                                        f.Close()
                                    End Try
                                End Sub)
                                ' The click opens FormRozdielovyID, whose handler fills it and
                                ' presses the create button.
                                panel.BarManagerGrid.Items.First(Function(i) i.Name = "BarButtonItemRozdielovyID").PerformClick()
                            End Using
                            grid.Close()
                        End Using
                    End Sub)
            End Using
            ' The error is rethrown only after the start-up handler's Using has ended.
            If chyba IsNot Nothing Then Throw New Exception("the inventory failed", chyba)
            Assert.True({"EditInventura", "FormRozdielovyID"}.SequenceEqual(otvorene), String.Join(", ", otvorene) & " | " & String.Join(" | ", s.Hlasky))
            Assert.Empty(pravidla)
            Assert.Contains("Rozdielový doklad bol vygenerovaný úspešne", s.Hlasky)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim inventura = New XPQuery(Of tDokladInventura)(uow).Single()
                Assert.Equal(1, inventura.Cislo)
                Assert.Equal(skladOid, inventura.Sklad.Oid)
                Assert.True(inventura.RozdielovyInventurnyDoklad)
                ' Exactly one issue row may reference the card.
                Dim riadok = New XPQuery(Of tPolFS)(uow).Single(Function(p) p.SkladKarta.Oid = kartaOid)
                Assert.Equal(typVI, riadok.DokladVI.Typ.Oid)
                Assert.Equal(3D, riadok.Vydaj)
                ' The balance for today is 10 − 3 = 7 once the issue is counted.
                Assert.Equal(7D, uow.GetObjectByKey(Of tKartaSkladova)(kartaOid).VratStavkDatumu2(Date.Today))
            End Using
        End Using
    End Sub
End Class
