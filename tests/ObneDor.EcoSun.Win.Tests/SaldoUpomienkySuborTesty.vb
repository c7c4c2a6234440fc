Option Strict Off

''' <summary>A balance with a reminder generated (issue 21): 014 SaldoUpomienkyForm's "Uložiť" saves the reminders into a folder.</summary>
Public Class SaldoUpomienkySuborTesty

    ''' <summary>
    ''' An issued invoice of 24.60 due 30 days ago to Stavby Hron s.r.o., the first reminder's templates where the form
    ''' looks for them (as in SaldoUpomienkyTesty). "Pohľadávky FV" > "Odoslať/uložiť upomienky" > Uložiť > "Uložiť ako
    ''' RTF", then again > "Uložiť ako PDF": the folder picker offers the user folder and OK writes "(customer) (Prvá
    ''' upomienka).rtf" / ".pdf" there with the merged letter, and each save records the event "first reminder saved to a
    ''' file" (UlozenieDoObjemnehoFormatu) on the balance.
    ''' </summary>
    <Fact>
    Public Sub FakturaPoSplatnosti_PrvaUpomienka_UlozenaDoRtfAPdf()
        Dim hlasenia As New List(Of String)
        Dim saldoOid As Guid
        Dim adresar As String = Nothing
        Using s As New EcoSunStart()
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(hlasenia)
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Stavby Hron s.r.o.", .ICO = "36000011"}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            Dim fa As New tDokladVE(uow) With {.Typ = New XPQuery(Of tDokladTyp)(uow).First(Function(t) t.Kod = "200-00"), .FA = True,
                                .DatumV = Today.AddDays(-44), .DatumDanPln = Today.AddDays(-44), .Organizacia = org}
                            fa.DatumSplatnosti = Today.AddDays(-30)
                            fa.Polozky.Add(New tPolFS(uow) With {.Nazov = "Cement 25 kg", .DphSadzba = dph, .Vydaj = 2D, .CenaBezDph = 10D})
                            fa.Sumcen(True)
                            uow.CommitChanges()
                            saldoOid = fa.Saldo.Oid
                        End Using
                        Dim rtf = Function(t As String) "{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\pard " & t & "\par}"
                        Dim pole = Function(n As String) "{\field{\*\fldinst MERGEFIELD " & n & "}{\fldrslt }}"
                        Dim sablony = s.AppData.Cesty.DefaultDir(Cesty.eTypDefault._SablonyRtf, EnumDefDir.Original)
                        File.WriteAllText(Path.Combine(sablony, "MailyMerge_SaldoUpomienkaPrva.rtf"), rtf("Upomienka pre " & pole("Organizacia.Nazov") & ", dlzna suma " & pole("Sumar") & "\par {\field{\*\fldinst DOCVARIABLE MasterDetail}{\fldrslt }}"))
                        File.WriteAllText(Path.Combine(sablony, "MailyMerge_SaldoUpomienkaPrvaDetail.rtf"), rtf("Faktura VS " & pole("VarSymbol") & " po splatnosti " & pole("PoSplatnosti") & " dni"))
                        s.AppData.SpolocneAppData.Moduly.Fenrevel = True
                        s.AppData.Nastavenia.Global.FenrevelModulyFaktury = True
                        s.AppData.Nastavenia.Global.FenrevelModulySaldo = True
                        OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
                        Using uow As New UnitOfWorkSun(s.AppData)
                            For Each pouz As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                                Opravnenie.InicializujOpravneniaSolo(pouz, uow)
                            Next
                            uow.CommitChanges()
                        End Using
                        s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
                        ' The folder the picker offers (the user folder); no reminder of an earlier run lies there.
                        adresar = s.AppData.Cesty.UserDir("")
                        For Each stary In Directory.GetFiles(adresar, "Stavby Hron*") : File.Delete(stary) : Next
                        If Not bMDIMain.Okna.ContainsKey("BarButtonItemPohladavky") Then MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarButtonItemPohladavky"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridSaldoFV)().FirstOrDefault())
                        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridSaldo)().First()
                        Assert.NotNull(CrmOknaTesty.Cakaj(Function() Enumerable.Range(0, panel.GridView.RowCount).Cast(Of Object)().FirstOrDefault(Function(r) TryCast(panel.GridView.GetRow(CInt(r)), tSaldo)?.Oid = saldoOid)))
                        Dim upomienky = panel.BarManagerGrid.Items.First(Function(i) i.Name = "BarButtonItemUpomienky")
                        For Each ako In {"BarButtonItemUlozitAkoRTF", "BarButtonItemAkoPDF"}
                            Using formular = KedSaOtvori(Of SaldoUpomienkyForm)(
                                Sub(f)
                                    ' Uložiť opens its menu; the user picks the format in it.
                                    Prvok(Of Button)(f, "BSimpleButtonUlozit").PerformClick()
                                    f.Controls.OfType(Of DevExpress.XtraBars.BarDockControl)().First().Manager.Items.First(Function(i) i.Name = ako).PerformClick()
                                End Sub), vyber = ImportExportTesty.KedSaPytaAdresar()
                                Try
                                    upomienky.PerformClick()
                                Catch ex As System.ComponentModel.Win32Exception When ex.StackTrace.Contains("System.Diagnostics.Process.Start")
                                    ' The saved reminder is last opened in the file's program (Process.Start with
                                    ' UseShellExecute), which Mono refuses for a file ("Access denied"): it is read below.
                                End Try
                            End Using
                        Next
                    End Sub)
            End Using
            Dim rtfText = File.ReadAllText(Path.Combine(adresar, "Stavby Hron s.r.o. (Prvá upomienka).rtf"))
            Assert.Contains("Upomienka pre Stavby Hron s.r.o.", rtfText)
            Assert.Contains("24,60", rtfText)
            Dim pdf = Text.Encoding.Default.GetString(File.ReadAllBytes(Path.Combine(adresar, "Stavby Hron s.r.o. (Prvá upomienka).pdf")))
            Assert.StartsWith("%PDF", pdf)
            Assert.Contains("Upomienka pre Stavby Hron s.r.o.", pdf)
            Assert.Contains("po splatnosti 30 dni", pdf)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim udalosti = New XPCollection(Of tUdalostZaznam)(uow).ToList()
                Assert.Equal(2, udalosti.Count)
                Assert.All(udalosti, Sub(u)
                                         Assert.Equal(saldoOid, u.DokladOid)
                                         Assert.Equal(eUdalostZaznamuTyp.UpomienkaPrva, u.Typ)
                                         Assert.Equal(eUdalostZaznamu.UlozenieDoObjemnehoFormatu, u.Udalost)
                                     End Sub)
            End Using
        End Using
    End Sub
End Class
