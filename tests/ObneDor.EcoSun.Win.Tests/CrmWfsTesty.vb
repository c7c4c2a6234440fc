Option Strict Off

''' <summary>
''' 014's approval workflow (issue 20), opened from MenuCRM in the running main window as CrmOknaTesty opens its windows.
''' </summary>
Public Class CrmWfsTesty

    ''' <summary>
    ''' Set-up (data classes): the CRM's extended approval on, notification mails off; the own organisation; a second user
    ''' Ján Novák, a person of the own organisation logged in as him (with a mail); an approval type and a definition of
    ''' one step whose approver is that person. CRM -> Schvaľovanie -> Všetky doklady (GridWfs), Nový: in EditWfs the user
    ''' enters the description, type and approving organisation (the definition follows), drops a PDF on the documents'
    ''' page and presses Začať schvaľovanie. Then Ján Novák logs in (as the framework's log-in sets the user and his
    ''' rights), opens Moje schvaľovanie (GridWfsUkonyMoje) and presses Schváliť on his step. The workflow is approved in
    ''' the database, and its diagram (GridWfs -> Diagram, FormWfsDiagram) shows the approved end node.
    ''' </summary>
    <Fact>
    Public Sub Schvalovanie_DruhyPouzivatelSchvali_DiagramUkazeSchvalene()
        Const popis = "Faktúra 2024/015 za osivo"
        Using s As New EcoSunStart()
            Dim uzivatelOid, typOid, orgOid As Guid
            Dim riadkov As Integer = -1
            Dim uzly As New List(Of String)
            Dim pdf = Path.Combine(s.Adresar, "faktura-2024-015.pdf")
            File.WriteAllBytes(pdf, Text.Encoding.ASCII.GetBytes("%PDF-1.4" & vbLf & "%%EOF" & vbLf))
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim g = s.AppData.Nastavenia.Global
                        g.CrmModulySchvalovanie = True
                        g.RozsireneSchvalovanie = True
                        g.SchvalovanieNeposielatNotifSpravy = True
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim vlastna As New tOrganizacia(uow) With {.Nazov = "Agrofarma Hron s.r.o."}
                            Dim u As New tUzivatel(uow) With {.LoginMeno = "jnovak", .Meno = "Ján", .Priezvisko = "Novák"}
                            Dim osoba As New tOsoba(uow) With {.Meno = "Ján", .Priezvisko = "Novák", .Organizacia = vlastna, .LoginUzivatel = u}
                            DatoveFunkcieEcosun.AddCislo(osoba, uow, "jan.novak@agrofarma.sk", eTypCisla.Mail)
                            Dim typ As New tWfsTyp(uow) With {.Nazov = "Došlé faktúry", .Agenda = eWfsAgenda.iny}
                            Dim def As New tWfsDefinicia(uow) With {.Nazov = "Schválenie faktúry", .Typ = typ, .SchvalujeOrganizacia = vlastna}
                            def.Kroky.Add(New tWfsDefiniciaKrok(uow) With {.Krok = 1, .Nazov = "Vedúci", .AdresatiOsoby = osoba.Oid.ToString()})
                            uow.CommitChanges()
                            uzivatelOid = u.Oid : typOid = typ.Oid : orgOid = vlastna.Oid
                        End Using
                        g.VlastnaOrganizacia = g.Session.GetObjectByKey(Of tOrganizacia)(orgOid)
                        ' The approval windows are in the CRM menu of the classic look (the user's setting).
                        s.AppData.Nastavenia.Uzivatel.CrmNovyVzhladMenu = False
                        okno.PripravOknaNaMenu()
                        ' The administrator starts the workflow.
                        Dim grid = CrmOknaTesty.OtvorZMenuCRM(okno, "BarButtonItemDokumentyNaSchvalenie", "GridWfs")
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridWfs", True).First(), uPanelGridWfs)
                        Dim zacate = False
                        Using KedSaOtvori(Of EditWfs)(
                            Sub(f)
                                CrmOknaTesty.Zadaj(f, "BTextEditPopis", popis)
                                CrmOknaTesty.Zadaj(f, "BLookUpEditTyp", typOid)
                                CrmOknaTesty.Zadaj(f, "BSearchLookUpEditLinqSchvalujeOrganizacia", orgOid)
                                ' The documents' page (its panel comes up on its first show); a PDF dropped on its list.
                                Dim taby = DirectCast(f.Controls.Find("BXtraTabControl1", True).Single(), bXtraTabControl)
                                taby.SelectedTabPage = taby.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage)().Single(Function(p) p.Name = "BXtraTabPageDokumenty")
                                Application.DoEvents()
                                Dim subory = DirectCast(f.GetType().GetProperty("PanelGridPrilohy", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), uPanelGrid).GridControl
                                GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(subory, {New DragEventArgs(New DataObject(DataFormats.FileDrop, {pdf}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
                                zacate = True
                                Prvok(Of Button)(f, "BSimpleButtonZacatSchvalovanie").PerformClick()
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            CrmOknaTesty.Cakaj(Function() If(zacate AndAlso Not Application.OpenForms.OfType(Of EditWfs)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        grid.Close()
                        ' The second user logs in and approves his step (the administrator is back before the window closes: only a real log-in makes Settings\jnovak).
                        Dim admin = s.AppData.AktualnyUzivatel
                        s.AppData.AktualnyUzivatel = DataSpolFun.UzivatelByOid(uzivatelOid, s.AppData)
                        s.AppData.NacitajOpravnenieAktualnehoUzivatela(True)
                        s.AppData.Nastavenia.Uzivatel.CrmNovyVzhladMenu = False
                        okno.PripravOknaNaMenu()
                        Dim moje = DirectCast(CrmOknaTesty.OtvorZMenuCRM(okno, "BarButtonItemSchvalovacieUkonyMoje", "GridWfsUkonyMoje"), GridWfsUkonyMoje)
                        riadkov = DirectCast(moje.Controls.Find("UPanelGridWfsUkony", True).First(), uPanelGrid).GridView.RowCount
                        Prvok(Of Button)(moje, "btnSchvalit").PerformClick()
                        moje.Close()
                        ' The diagram of the workflow.
                        grid = CrmOknaTesty.OtvorZMenuCRM(okno, "BarButtonItemDokumentyNaSchvalenie", "GridWfs")
                        panel = DirectCast(grid.Controls.Find("UPanelGridWfs", True).First(), uPanelGridWfs)
                        panel.RefreshGrid()
                        Application.DoEvents()
                        Using KedSaOtvori(Of FormWfsDiagram)(
                            Sub(f)
                                uzly.AddRange(Prvok(Of DevExpress.XtraDiagram.DiagramControl)(f, "diagramControl1").Items.OfType(Of DevExpress.XtraDiagram.DiagramShape)().Select(Function(i) i.TemplateName & ": " & i.Content))
                                f.Close()
                            End Sub)
                            panel.BarManagerGrid.Items.First(Function(i) i.Name = "BarButtonItemDiagram").PerformClick()
                        End Using
                        s.AppData.AktualnyUzivatel = admin
                    End Sub)
            End Using
            Assert.Equal(1, riadkov)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim wfs = New XPCollection(Of tWfs)(uow).Single(Function(w) w.Popis = popis)
                Assert.Equal("Schválenie faktúry", wfs.Definicia?.Nazov)
                Assert.Equal(eWfsStav.Schválené, wfs.Stav)
                Dim ukon = wfs.Kroky.Single().Ukony.Single()
                Assert.Equal(eWfsReakcia.Schválil, ukon.Reakcia)
                Assert.Equal("Novák", ukon.Schvalovatel.Priezvisko)
            End Using
            Console.WriteLine("Diagram: " & String.Join(" | ", uzly))
            Assert.Contains(uzly, Function(u) u.StartsWith("KoniecOk: "))
            Assert.DoesNotContain(uzly, Function(u) u.StartsWith("KoniecNo: "))
        End Using
    End Sub
End Class
