Option Strict Off

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' The EDIFACT family (issue 24, imports and exports): an issued order exported as an EANCOM ORDERS message from its
''' list (002 uPanelGridOVPFD, Exporty > LIRA: ExportTXTLIRA), and that message given to the EDIFACT import of the trade
''' module's menu (014 MenuOasis, Objednávky > Edifact: the bridge's option 23 "EdifactObjednavkyDosle", 002
''' SelneRix ImportIneEDIFACTobjednavky).
''' </summary>
Public Class ImportEdifactTesty

    ''' <summary>
    ''' An issued order (OBJ vystavené, tDokladOVPFD) to Cementáreň Ladce a.s. (EAN 8588000000024): 4 pieces of CEM-25
    ''' (EAN 8588000000109) at 10.00. In "OBJ vystavené" its row is focused and Exporty > LIRA pressed; the dialog takes
    ''' the current record and the folder. The message read back: UNB with both EANs and the order number, UNH ORDERS
    ''' D96A, BGM 220, NAD BY/SU with names, one LIN with the card's EAN, QTY 4 PCE, PRI 10, CNT 1, UNT 20, UNZ. Then the
    ''' message, put into a folder as .edi, is imported from MenuOasis > Edifact: folder, file, the order type (400) and
    ''' the warehouse given, Import pressed. The import recognises the interchange (UNB) and stops where its code
    ''' stops ("Import rozpracovaný. Koniec !"): no received order is stored and the file stays in the folder.
    ''' </summary>
    <Fact>
    Public Sub Edifact_ObjednavkaVystavenaExport_Import()
        Dim chyba As Exception = Nothing
        Dim objOid As Guid
        Dim cisloObj As Long
        Dim importOtvoreny As Boolean = False
        Using s As New EcoSunStart()
            Dim exportDir = Path.Combine(s.Adresar, "export")
            Dim importDir = Path.Combine(s.Adresar, "import")
            Directory.CreateDirectory(exportDir)
            Directory.CreateDirectory(importDir)
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532", .EAN = "8588000000017",
                                .FakturacnaAdresa = New tAdresa(uow) With {.Ulica = "Priemyselná", .Supisne = "12", .Mesto = "Zvolen", .PSC = "960 01"}}
                            Dim dodavatel As New tOrganizacia(uow) With {.Nazov = "Cementáreň Ladce a.s.", .ICO = "31411801", .EAN = "8588000000024",
                                .FakturacnaAdresa = New tAdresa(uow) With {.Ulica = "Ladce", .Supisne = "1", .Mesto = "Ladce", .PSC = "018 63"}}
                            Dim typ = New XPQuery(Of tDokladTyp)(uow).FirstOrDefault(Function(t) t.TypPohybu.Tpoh = eTpoh.OV_PFD AndAlso Not t.Neplatny)
                            If typ Is Nothing Then
                                typ = New tDokladTyp(uow) With {.Kod = "OV", .Nazov = "Objednávka vystavená", .TypPohybu = New XPQuery(Of tTypPohybu)(uow).FirstOrDefault(Function(t) t.Tpoh = eTpoh.OV_PFD)}
                            End If
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim mj As New tMJ(uow) With {.Kod = "ks"}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "CEM-25", .KatalogoveCislo = "CEM-25", .EAN = "8588000000109", .Nazov = "Cement 25 kg", .DphSadzba = dph, .MJ = mj, .CenaBezDph1 = 10D}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "CEM-25", .Nazov = "Cement 25 kg"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            ' The order as the order form stores it: type, supplier and its address, date, one line of the card.
                            Dim obj As New tDokladOVPFD(uow) With {.OBJ = True, .Typ = typ, .Organizacia = dodavatel, .FakturacnaAdresa = dodavatel.FakturacnaAdresa, .Datum = Today, .DatumV = Today}
                            Dim pol As New tPolOPF(uow) With {.DokladOPF = obj, .SkladKarta = karta, .Katalog = katalog, .Nazov = "Cement 25 kg", .MJ = mj}
                            pol.Prijem = 4D
                            pol.CenaBezDph = 10D
                            uow.CommitChanges()
                            objOid = obj.Oid
                            cisloObj = obj.CisloOBJ
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Fenrevel = True
                        s.AppData.Nastavenia.Global.FenrevelModulySklad = True
                        s.AppData.Nastavenia.Global.FenrevelModulyFaktury = True
                        s.AppData.Nastavenia.Global.FenrevelModulyObj = True
                        OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
                        Using uow As New UnitOfWorkSun(s.AppData)
                            For Each u As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                                Opravnenie.InicializujOpravneniaSolo(u, uow)
                            Next
                            uow.CommitChanges()
                        End Using
                        s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
                        If Not bMDIMain.Okna.ContainsKey("BarOASISVstupyDokladyObjVystavene") Then
                            MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        End If

                        ' The export from the issued orders' list.
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVstupyDokladyObjVystavene"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridOV)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridOVPFD)().First()
                        Dim riadok = CrmOknaTesty.Cakaj(Function() Enumerable.Range(0, panel.GridView.RowCount).Cast(Of Object)().FirstOrDefault(Function(r) TryCast(panel.GridView.GetRow(CInt(r)), tDokladOVPFD)?.Oid = objOid))
                        Assert.NotNull(riadok)
                        panel.GridView.FocusedRowHandle = CInt(riadok)
                        Using vyber = KedSaOtvori(Of FormVyberZGriduAdresar)(
                                Sub(v)
                                    DirectCast(Prvok(Of Control)(v, "BLookUpEditTypVyberu"), Object).EditValue = eTypVyberu.Aktualny_Zaznam
                                    Prvok(Of Control)(v, "BButtonEditAdresar").Text = exportDir
                                    Prvok(Of Button)(v, "btnOK").PerformClick()
                                End Sub)
                            Try
                                panel.BarManagerGrid.Items.First(Function(i) i.Name = "BarButtonItemExportOvLIRA").PerformClick()
                            Catch ex As System.ComponentModel.Win32Exception When ex.StackTrace.Contains("System.Diagnostics.Process.Start")
                                ' "Otvoriť priečinok?" answered Yes opens the folder (Process.Start with UseShellExecute),
                                ' which Mono refuses (see PrilohyTesty).
                            End Try
                        End Using

                        ' The import from the trade module's menu, of the message put into its folder as .edi.
                        File.Copy(Directory.GetFiles(exportDir, "LIRA_*.txt").Single(), Path.Combine(importDir, "orders.edi"))
                        If TypeOf okno.MenuMain IsNot MenuOasis Then
                            okno.BarManagerMdi.Items.First(Function(i) i.Name = "BarHLAVNE_OASIS").PerformClick()
                        End If
                        Using KedSaOtvori(Of Global.ObneDor.SelneRix.Win.Fenrevel.ImportIneEDIFACTobjednavky)(
                            Sub(f)
                                importOtvoreny = True
                                Try
                                    Prvok(Of Control)(f, "BButtonEditAdresar").Text = importDir
                                    Prvok(Of Control)(f, "BButtonEditSubor").Text = "orders.edi"
                                    Dim typy = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, "BLookUpEditTypDokladu").Properties.DataSource, IEnumerable)
                                    Dim typObj = typy.Cast(Of tDokladTyp)().FirstOrDefault()
                                    If typObj IsNot Nothing Then CrmOknaTesty.Zadaj(f, "BLookUpEditTypDokladu", typObj)
                                    Prvok(Of Button)(f, "BSimpleButtonImport").PerformClick()
                                Catch ex As Exception
                                    chyba = ex
                                Finally
                                    If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                End Try
                            End Sub)
                            okno.MenuMain.BarManager.Items.First(Function(i) i.Name = "BarButtonItemEDIFACT").PerformClick()
                        End Using
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("the EDIFACT import failed", chyba)

            ' The ORDERS message read back.
            Assert.Contains(s.Hlasky, Function(h) h.Contains("Export do LIRA_*.txt ukončený.") AndAlso h.Contains(exportDir))
            Dim segmenty = File.ReadAllLines(Path.Combine(exportDir, $"LIRA_{cisloObj}_PF0.txt"), Text.Encoding.GetEncoding(1250))
            Assert.Equal($"UNB+UNOC:2+8588000000017:14+8588000000024:14+{Today:yyMMdd}:0000+{cisloObj}+++++EANCOM'", segmenty(0))
            Assert.Equal($"UNH+{cisloObj}+ORDERS:D:96A:UN:EAN008'", segmenty(1))
            Assert.Equal($"BGM+220::9+{cisloObj}'", segmenty(2))
            Assert.Contains("NAD+BY+8588000000017::9++Stavebniny Zvolen s.r.o.+Priemyselná 12+Zvolen++96001+SK'", segmenty)
            Assert.Contains("NAD+SU+8588000000024::9++Cementáreň Ladce a.s.+Ladce 1+Ladce++01863+SK'", segmenty)
            Dim lin = Array.FindIndex(segmenty, Function(x) x.StartsWith("LIN+"))
            Assert.Equal({"LIN+1++8588000000109:EN'", "PIA+1+CEM-25:BP'", "QTY+21:4:PCE'", "PRI+AAA:10'"},
                         {segmenty(lin), segmenty(lin + 1), segmenty(lin + 4), segmenty(lin + 5)})
            Assert.Equal({"UNS+S'", "CNT+2:1'", $"UNT+20+{cisloObj}'", $"UNZ+1+{cisloObj}'"}, segmenty.Skip(segmenty.Length - 4).ToArray())

            ' The import's answer: the interchange is read up to where the import's code ends; nothing is stored.
            Assert.True(importOtvoreny, "the EDIFACT import did not open from the menu")
            Assert.Contains(s.Hlasky, Function(h) h.Contains("Import rozpracovaný. Koniec !"))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Assert.Empty(New XPQuery(Of tDokladODPFV)(uow).Where(Function(d) d.CisloExternejOBJ = cisloObj.ToString()).ToList())
            End Using
            Assert.True(File.Exists(Path.Combine(importDir, "orders.edi")))
        End Using
    End Sub
End Class
