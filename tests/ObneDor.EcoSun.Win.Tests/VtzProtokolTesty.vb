Option Strict Off

Imports ObneDor.EcoSun.Win.Vtz

''' <summary>The 035 Vtz windows (issue 26): a fire extinguisher's inspection report as PDF and the inspection schedule as xlsx.</summary>
Public Class VtzProtokolTesty

    ''' <summary>
    ''' "PHP" opened as in VtzNedostatokTesty; a new device (Uložiť; it takes the catalog's yearly inspection as its definition), its done inspection of the kind "Pravidelná prehliadka"
    ''' (Dokončená, date, kind; Uložiť a zavrieť), opened again (Oprava): a defect (EditNedostatok), then Revízna správa,
    ''' which for an extinguisher opens the report preview of rptReviznaSpravaPHP_PravidelnaPrehliadka (shipped in
    ''' Default\Reporty); its PDF export writes the file, whose text holds the device's number, the organization, the kind,
    ''' the date and the defect. Back in the grid, Generovať prehliadky joins the done inspection to the definition and plans
    ''' the next one; Harmonogram revízií with the organization writes the schedule's xlsx (the file dialog that offers to
    ''' open it is cancelled): its row of the device holds the number and the date of the last inspection.
    ''' </summary>
    <Fact>
    Public Sub OknoPHP_RevizneSpravaDoPdf_HarmonogramDoXlsx()
        Using s As New EcoSunStart()
            Dim pdf = Path.Combine(s.Adresar, "RS-PHP-0099.pdf")
            Dim xlsx = Path.Combine(s.Adresar, "Harmonogram.xlsx")
            Dim nahlad As Boolean = False
            Dim harmonogram As Boolean = False
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Základná škola Detva"}
                            Dim typ As New tDruhZariadeniaPHP(uow) With {.Popis = "Vodný 9 l"}
                            Dim druh As New tDruhNedostatku(uow) With {.KodNedostatku = "N-07", .PopisNedostatku = "Poškodená hadica", .DruhVtz = EnumDruhVTZ.PHP}
                            Dim kind As New tDruhPrehliadky(uow) With {.Nazov = "Pravidelná prehliadka", .DruhVtz = EnumDruhVTZ.PHP}
                            ' The catalog's yearly inspection of extinguishers, which a new device takes as its definition (EditPHPV3).
                            Dim vyk As New tVykonavatelPrehliadky(uow) With {.Vykonavatel = "Revízny technik"}
                            Dim def As New tCisDefiniciePrehliadky(uow) With {.Popis = "Ročná prehliadka PHP", .DruhVtz = EnumDruhVTZ.PHP, .DruhPrehliadky = kind, .VykonavatelPrehliadky = vyk, .Interval = 12, .Mierka = eMierka.Mesiace}
                            ' The own company, which the settings (parGlobalneVlastnaOrg) choose; the reports need it.
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Hasiaci servis s.r.o."}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Vtz = True
                        s.AppData.Nastavenia.Global.VtzModulyPrehliadky = True
                        s.AppData.Nastavenia.Global.VtzModulyNedostatky = True
                        ' The reports' part, which the settings window (014 parVtzModuly) switches on.
                        s.AppData.Nastavenia.Global.VtzModulyRevizneSpravy = True
                        MostikyWinEcosun.Instance.MostikVtz.InicializujEditForm(s.AppData)
                        If Not bMDIMain.Okna.ContainsKey("BarVTZAgendyPHP") Then MostikyWinEcosun.Instance.MostikVtz.InitMdiOkna(s.AppWin)
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarVTZAgendyPHP"}, Nothing))
                        Dim grid As Form = Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType.Name = "GridZariadeniePHPV3"))
                        Assert.NotNull(grid)
                        Dim panel = Prvok(Of uPanelGrid)(grid, "UPanelGridZariadeniePHP1")
                        Using KedSaOtvori(Of EditPHPV3)(
                            Sub(f)
                                Zadaj(f, "BTextEditEvidCislo", "PHP-0099")
                                Zadaj(f, "BGridLookUpEditXnoOrganizacia", f.EditUnitOfWork.FindObject(GetType(tOrganizacia), CriteriaOperator.Parse("Nazov = ?", "Základná škola Detva")))
                                Zadaj(f, "BLookUpEditXnoZodpovedny", New XPCollection(Of Fw.Data.tUzivatel)(f.EditUnitOfWork).First())
                                Karta(f, "BLayoutControlGroup1")
                                Zadaj(f, "BDateEditDatumZaradenia", New Date(2026, 2, 3))
                                Zadaj(f, "BDateEditDatumVyroby", New Date(2025, 10, 1))
                                Zadaj(f, "BLookUpEditXnoDruhZariadenia", f.EditUnitOfWork.FindObject(GetType(tDruhZariadeniaPHP), CriteriaOperator.Parse("Popis = ?", "Vodný 9 l")))
                                f.BarButtonItemUloz.PerformClick()
                                Dim prehliadky = Prvok(Of uPanelGrid)(f, "UPanelGridPrehliadky1")
                                Using KedSaOtvori(Of EditPrehliadka)(
                                    Sub(p)
                                        Zadaj(p, "BCheckDokoncena", True)
                                        Zadaj(p, "BDateEditDatum", New Date(2026, 12, 11))
                                        Zadaj(p, "BLookUpEditXnoDruhPrehliadky", p.EditUnitOfWork.FindObject(GetType(tDruhPrehliadky), CriteriaOperator.Parse("Nazov = ?", "Pravidelná prehliadka")))
                                        p.BarButtonItemUlozZavri.PerformClick()
                                    End Sub)
                                    prehliadky.BarButtonItemNovy.PerformClick()
                                    Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditPrehliadka)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                                End Using
                                prehliadky.GridView.FocusedRowHandle = prehliadky.GridView.LocateByValue("Datum", New Date(2026, 12, 11))
                                Using KedSaOtvori(Of EditPrehliadka)(
                                    Sub(p)
                                        Using KedSaOtvori(Of EditNedostatok)(
                                            Sub(n)
                                                Zadaj(n, "BGridLookUpEditXnoDruhNedostatku", n.EditUnitOfWork.FindObject(GetType(tDruhNedostatku), CriteriaOperator.Parse("KodNedostatku = ?", "N-07")))
                                                Zadaj(n, "BMemoEditTextNedostatku", "Poškodená hadica pri ventile")
                                                n.BarButtonItemUlozZavri.PerformClick()
                                            End Sub)
                                            Prvok(Of uPanelGrid)(p, "uPanelGridNedostatok_Polozky").BarButtonItemNovy.PerformClick()
                                            Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditNedostatok)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                                        End Using
                                        ' The report's tab, its button opens the report's preview: its PDF export (the file name as the save dialog gives it).
                                        Using KedSaOtvori(Of frmReportPreview)(
                                            Sub(r)
                                                nahlad = True
                                                Prvok(Of DevExpress.XtraPrinting.Control.PrintControl)(r, "PrintControl1").PrintingSystem.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.ExportPdf, {pdf})
                                                r.Close()
                                            End Sub)
                                            Karta(p, "LayoutControlGroupReviznaSprava")
                                            Prvok(Of Button)(p, "BSimpleButtonReviznaSprava").PerformClick()
                                            Cakaj(Function() If(nahlad AndAlso Not Application.OpenForms.OfType(Of frmReportPreview)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                                        End Using
                                        p.BarButtonItemUlozZavri.PerformClick()
                                    End Sub)
                                    prehliadky.BarButtonItemOprava.PerformClick()
                                    Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditPrehliadka)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                                End Using
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditPHPV3)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        ' Generovať prehliadky on the device: the done inspection joins the definition, the next one is planned.
                        panel.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(b) b.Name = "BarGenerovatPrehliadky").PerformClick()
                        ' The schedule: the window offers the focused device's organization; Harmonogram writes the xlsx and offers to open it.
                        Using KedSaOtvori(Of Global.ObneDor.SelneRix.Win.Vtz.EditVyberHarmonogramRevizii)(
                            Sub(h)
                                harmonogram = True
                                Using ZavriDialogSuboru()
                                    Prvok(Of Button)(h, "BSimpleButtonHarmonogram").PerformClick()
                                End Using
                                ' The program clears its temporary folder when it closes: the schedule is kept aside.
                                File.Copy(Directory.GetFiles(s.AppData.Cesty.Temp, "Harmonogram revízií_Základná škola Detva.xlsx", SearchOption.AllDirectories).Single(), xlsx)
                                h.Close()
                            End Sub)
                            panel.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(b) b.Name = "BarHarmonogramRevizii").PerformClick()
                        End Using
                    End Sub)
            End Using
            Assert.True(nahlad, "the report's preview did not open: " & String.Join(" | ", s.Hlasky))
            Assert.True(harmonogram, "the schedule's window did not open")
            Assert.DoesNotContain("Neexistuje žiadna plánovaná revízia na nasledujúcich 10 rokov !", s.Hlasky)
            Dim text As String
            Using d = UglyToad.PdfPig.PdfDocument.Open(pdf)
                text = String.Join(" ", d.GetPages().Select(Function(x) x.Text))
            End Using
            For Each cast In {"PHP-0099", "Základná škola Detva", "Pravidelná prehliadka", "11.12.2026", "Poškodená hadica pri ventile"}
                Assert.Contains(cast, text)
            Next
            Using wb As New ClosedXML.Excel.XLWorkbook(xlsx)
                Dim ws = wb.Worksheet("Harmonogram revízií")
                Assert.Equal("Základná škola Detva", ws.Cell(2, 3).GetString())
                Dim riadok = ws.RowsUsed().Single(Function(r) r.Cell(4).GetString() = "PHP-0099")
                Assert.Equal("11.12.2026", riadok.Cell(10).GetString())
            End Using
        End Using
    End Sub

    ''' <summary>Cancels the next file dialog (the Mono dialog's own form), as the user closes it.</summary>
    Private Shared Function ZavriDialogSuboru() As Timer
        Dim sledovac As New Timer With {.Interval = 150}
        AddHandler sledovac.Tick,
            Sub()
                Dim d = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Namespace = "System.Windows.Forms")
                If d Is Nothing Then Return
                sledovac.Stop()
                d.Close()
            End Sub
        sledovac.Start()
        Return sledovac
    End Function

    ''' <summary>Types a value into the form's editor and leaves it (the binding writes it to the record).</summary>
    Private Shared Sub Zadaj(f As Form, meno As String, hodnota As Object)
        Dim editor = DirectCast(f.Controls.Find(meno, True).First(), DevExpress.XtraEditors.BaseEdit)
        editor.EditValue = hodnota
        For Each b As Binding In editor.DataBindings
            b.WriteValue()
        Next
    End Sub

    ''' <summary>Selects the tab page of the form's layout, as the user clicks its header (the page's editors come up).</summary>
    Private Shared Sub Karta(f As Form, stranka As String)
        For Each lc In f.Controls.Find("BLayoutControl1", True).OfType(Of DevExpress.XtraLayout.LayoutControl)()
            Dim strana = lc.Items.OfType(Of DevExpress.XtraLayout.LayoutGroup)().FirstOrDefault(Function(i) i.Name = stranka)
            If strana Is Nothing Then Continue For
            lc.Items.OfType(Of DevExpress.XtraLayout.TabbedGroup)().First(Function(t) t.TabPages.Contains(strana)).SelectedTabPage = strana
            Application.DoEvents()
            Return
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
