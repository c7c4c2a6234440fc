Option Strict Off

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>An issued invoice (issue 23): 002's EditVE opened from "FA vystavené" of the trade module's menu.</summary>
Public Class FakturaVystavenaTesty

    ''' <summary>
    ''' With the trade module and its rights on, "FA vystavené" opens GridVEFA; Nový opens EditVE. The user first saves it
    ''' with the invoice type but no partner: the form refuses it with its broken rule (the organisation must be given). The
    ''' user then picks the partner, and on the items' panel Nový opens EditPolVE, where the card picked in the card lookup
    ''' fills the line (name, unit, price, VAT rate) and 2 pieces are entered; Uložiť a zavrieť on both. The database holds
    ''' the invoice with its number, the partner, the line and the totals with 23 % VAT.
    ''' </summary>
    <Fact>
    Public Sub FakturaVystavena_PartnerAPolozkaZKarty_UlozisaSCislomDphASumami()
        Dim otvorene As New List(Of String)
        Dim pravidla As New List(Of String)
        Dim pravidlaBezPartnera As New List(Of String)
        Dim chyba As Exception = Nothing
        Dim polozka As (Nazov As String, MJ As String, Cena As Decimal, Dph As Decimal)
        Using s As New EcoSunStart()
            Try
                Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                    s.Spusti(
                        Sub(okno)
                            Dim kartaOid As Guid, orgOid As Guid, typOid As Guid
                            Using uow As New UnitOfWorkEcoSun(s.AppData)
                                Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
                                Dim org As New tOrganizacia(uow) With {.Nazov = "Stavby Hron s.r.o.", .ICO = "36000011"}
                                Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                                Dim dph = New XPQuery(Of tDphSadzba)(uow).FirstOrDefault(Function(d) d.Percento = 23D)
                                If dph Is Nothing Then dph = New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                                Dim mj As New tMJ(uow) With {.Kod = "vrece"}
                                Dim katalog As New tKatalog(uow) With {.Cislo = "CEM-25", .Nazov = "Cement 25 kg", .DphSadzba = dph, .MJ = mj, .CenaBezDph1 = 4D, .CenaDph1 = 4.92D}
                                Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "CEM-25", .Nazov = "Cement 25 kg", .Stav00 = 50D}
                                ' The issued-invoice type (movement 202), as the year's initialisation may have made it.
                                Dim typ = New XPQuery(Of tDokladTyp)(uow).FirstOrDefault(Function(t) t.TypPohybu.Kod = 202 AndAlso Not t.Neplatny)
                                If typ Is Nothing Then
                                    Dim pohyb = New XPQuery(Of tTypPohybu)(uow).FirstOrDefault(Function(t) t.Kod = 202)
                                    typ = New tDokladTyp(uow) With {.Kod = "FV", .Nazov = "Faktúra vystavená", .TypPohybu = pohyb}
                                End If
                                uow.CommitChanges()
                                s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                                kartaOid = karta.Oid
                                orgOid = org.Oid
                                typOid = typ.Oid
                            End Using
                            ' The trade module with its invoices and stock, and its rights (as FenrevelOknaTesty gives them).
                            s.AppData.SpolocneAppData.Moduly.Fenrevel = True
                            s.AppData.Nastavenia.Global.FenrevelModulySklad = True
                            s.AppData.Nastavenia.Global.FenrevelModulyFaktury = True
                            OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
                            Using uow As New UnitOfWorkSun(s.AppData)
                                For Each u As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                                    Opravnenie.InicializujOpravneniaSolo(u, uow)
                                Next
                                uow.CommitChanges()
                            End Using
                            s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
                            If Not bMDIMain.Okna.ContainsKey("BarOASISVstupyDokladyVydajOdbytFaktury") Then
                                MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                            End If
                            okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVstupyDokladyVydajOdbytFaktury"}, Nothing))
                            Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridVEFA)().FirstOrDefault())
                            Assert.NotNull(grid)
                            Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridVe)().First()
                            Using KedSaOtvori(Of EditVE)(
                                Sub(f)
                                    otvorene.Add(f.GetType.Name)
                                    Try
                                        CrmOknaTesty.Zadaj(f, "BLookUpTypDokladu", f.EditUnitOfWork.GetObjectByKey(Of tDokladTyp)(typOid))
                                        ' Saved with no partner: the form lists the broken rule and stays open.
                                        Dim polozkyPanel = CrmOknaTesty.Vsetky(f).OfType(Of uPanelGridPol)().First()
                                        Console.WriteLine("pred partnerom grid=" & polozkyPanel.GridControl.Enabled)
                                        f.BarButtonItemUloz.PerformClick()
                                        Console.WriteLine("po ulozeni bez partnera: novy=" & f.EditDokladVE.Session.IsNewObject(f.EditDokladVE) & " hlasky=" & s.Hlasky.Count)
                                        pravidlaBezPartnera.AddRange(pravidla)
                                        pravidla.Clear()
                                        Console.WriteLine("bez partnera: " & String.Join(" | ", pravidlaBezPartnera) & " hlasky: " & String.Join(" | ", s.Hlasky) & " caption=" & f.BarStaticItemNadpis.Caption)
                                        Dim lookup As Object = f.Controls.Find("BSearchLookUpEditOrganizacia", True).First()
                                        lookup.EditValueObject = f.EditUnitOfWork.GetObjectByKey(Of tOrganizacia)(orgOid)
                                        Console.WriteLine("org: " & If(f.EditDokladVE.Organizacia?.Nazov, "-"))
                                        Dim polozky = CrmOknaTesty.Vsetky(f).OfType(Of uPanelGridPol)().First()
                                        Dim hotovo As Boolean = False
                                        Using KedSaOtvori(Of EditPolVE)(
                                            Sub(p)
                                                otvorene.Add(p.GetType.Name)
                                                Try
                                                    Dim karta As Object = p.Controls.Find("BSearchLookUpEditKarta", True).First()
                                                    karta.EditValueObject = p.EditUnitOfWork.GetObjectByKey(Of tKarta)(kartaOid)
                                                    Application.DoEvents()
                                                    CrmOknaTesty.Zadaj(p, "BCalcEditKusy", 2D)
                                                    Dim riadok As tPolFS = p.EditObject
                                                    polozka = (riadok.Nazov, riadok.MJ?.Kod, riadok.CenaBezDph, If(riadok.DphSadzba Is Nothing, -1D, riadok.DphSadzba.Percento))
                                                    Console.WriteLine("polozka: " & polozka.ToString)
                                                Catch ex As Exception
                                                    chyba = ex
                                                Finally
                                                    p.BarButtonItemUlozZavri.PerformClick()
                                                    hotovo = True
                                                End Try
                                            End Sub)
                                            Console.WriteLine("novy polozka enabled=" & polozky.BarButtonItemNovy.Enabled & " grid=" & polozky.GridControl.Enabled)
                                            Dim n = 0
                                            Dim diag As New Timer With {.Interval = 3000}
                                            AddHandler diag.Tick, Sub()
                                                                      n += 1
                                                                      Console.WriteLine("diag: " & String.Join(", ", Application.OpenForms.OfType(Of Form)().Select(Function(x) x.GetType.FullName & ":" & x.Visible & ":" & x.Text & ":" & x.Modal)))
                                                                      If n = 6 Then
                                                                          For Each x In Application.OpenForms.OfType(Of Form)().ToList()
                                                                              If Not (TypeOf x Is frmMDIEcoSunMain OrElse TypeOf x Is GridVEFA OrElse TypeOf x Is EditVE) Then Console.WriteLine(" controls: " & String.Join(";", CrmOknaTesty.Vsetky(x).Where(Function(c) c.Visible AndAlso c.Text <> "").Select(Function(c) c.Name & "=" & c.Text)))
                                                                              If Not (TypeOf x Is frmMDIEcoSunMain OrElse TypeOf x Is GridVEFA OrElse TypeOf x Is EditVE) Then x.Close()
                                                                          Next
                                                                      End If
                                                                  End Sub
                                            diag.Start()
                                            polozky.BarButtonItemNovy.PerformClick()
                                            diag.Stop()
                                            Console.WriteLine("po novy: " & String.Join(", ", Application.OpenForms.OfType(Of Form)().Select(Function(x) x.GetType.Name & ":" & x.Visible)))
                                            Dim koniec = Date.Now.AddSeconds(20)
                                            Do While Date.Now < koniec AndAlso Not (hotovo AndAlso Not Application.OpenForms.OfType(Of EditPolVE)().Any(Function(x) x.Visible))
                                                Application.DoEvents()
                                                Threading.Thread.Sleep(50)
                                            Loop
                                            Console.WriteLine("polozka hotovo=" & hotovo & " hlasky: " & String.Join(" | ", s.Hlasky))
                                        End Using
                                    Catch ex As Exception
                                        chyba = ex
                                    Finally
                                        Console.WriteLine("ulozit, chyba=" & If(chyba Is Nothing, "-", chyba.ToString))
                                        f.BarButtonItemUlozZavri.PerformClick()
                                        Console.WriteLine("ulozene, pravidla: " & String.Join(" | ", pravidla))
                                        If Application.OpenForms.OfType(Of EditVE)().Any(Function(x) x.Visible) Then
                                            f.SkonciBezZmien = True
                                            f.Close()
                                        End If
                                    End Try
                                End Sub)
                                panel.BarButtonItemNovy.PerformClick()
                                CrmOknaTesty.Cakaj(Function() If(otvorene.Count > 0 AndAlso Not Application.OpenForms.OfType(Of EditVE)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                            End Using
                        End Sub)
                End Using
            Finally
                For Each h In s.Hlasky
                    Console.WriteLine("Hlaska: " & h)
                Next
                For Each h In pravidla
                    Console.WriteLine("Pravidlo: " & h)
                Next
            End Try
            If chyba IsNot Nothing Then Throw New Exception("entering the invoice failed", chyba)
            Assert.Equal({"EditVE", "EditPolVE"}, otvorene)
            Assert.Contains("Critical: Organizácia musí byť zadaná", pravidlaBezPartnera)
            Assert.Empty(pravidla)
            Assert.Equal(("Cement 25 kg", "vrece", 4D, 23D), polozka)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim faktura = New XPCollection(Of tDokladVE)(uow).Single()
                Assert.True(faktura.FA)
                Assert.True(faktura.CisloFa > 0, "the invoice has no number")
                Assert.Equal("Stavby Hron s.r.o.", faktura.Organizacia.Nazov)
                Dim riadok = faktura.Polozky.Cast(Of tPolFS)().Single()
                Assert.Equal(2D, riadok.Vydaj)
                Assert.Equal(8D, faktura.Zaklad)
                Assert.Equal(1.84D, faktura.Dph)
                Assert.Equal(9.84D, faktura.Celkom)
            End Using
        End Using
    End Sub
End Class
