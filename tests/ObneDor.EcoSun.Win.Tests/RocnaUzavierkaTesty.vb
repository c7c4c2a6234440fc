' Runs a full PU year-end closing through the user interface and checks that a posted cash balance
' reaches the next year. One unit of work stores the closing settings and a document kind shared
' by both batches and by the entered document. The test then enters and posts a two-line internal
' document through the batch grid, creates the next year's record, switches the main window into
' it and runs the closing from the year-end menu. The callback gathers the new year's journal rows
' as text, the current year name and the ledger value for 211000, and the asserts check them
' afterwards.
Option Strict Off

Imports ObneDor.EcoSun.Win.Pu

''' <summary>The year-end closing (issue 21): the PU closing run from the year-end menu through 012's bridge.</summary>
Public Class RocnaUzavierkaTesty

    ''' <summary>
    ''' In the test year the user enters an internal document in "Účtovná dávka" (MenuPU, as PuDennikTesty): 211000
    ''' cash 100 € debit against 411000 capital 100 € credit, and posts the batch. The closing settings (opening and
    ''' closing balance accounts, the batches' document kind) are the ones the user keeps in the PU settings; the next
    ''' year's record is made as in "Účtovné roky" and the main window switches into it. The year-end menu
    ''' (MenuRocnaUzavierka) runs the closing: 014 SpustajRocneUzavierky, 012's bridge option 11, FormRocnaPu, whose
    ''' "Spustiť ročnú uzávierku" is pressed with its options as they stand. "Denník" of MenuPU in the new year lists the
    ''' opening batch (period 0): 211000 100 € debit, 411000 100 € credit, 701000 against them; the new year's ledger (recounted by the
    ''' closing's "Prepočet" option) opens 211000 at 100 €.
    ''' </summary>
    <Fact>
    Public Sub RocnaUzavierkaPu_ZostatokPokladnePrenesenyDoNovehoRoka()
        ' The callback passed to Spusti fills these locals, and the asserts after its Using block
        ' read them.
        Using s As New EcoSunStart()
            Dim pravidla As New List(Of String)
            Dim vDenniku As New List(Of String)
            Dim rokZ, rokDo, rokOkna As String
            Dim hk211 As Decimal?
            Dim otvorena As Boolean
            ' The start dialog is dismissed with its cancel button as soon as it opens, so it does
            ' not wait for a choice.
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rokZ = s.AppData.ROT.AppRok.Rok
                        ' The closing runs from the current year into the next one, so a year
                        ' named "N" gives rokDo "N+1"; CInt requires the year name to be numeric.
                        rokDo = (CInt(rokZ) + 1).ToString()
                        Dim druhOid, ucet211, ucet411 As Object
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            ' The "ID" kind is reused if it exists and created otherwise; the same
                            ' object becomes both the closing and the opening batch kind below.
                            Dim druh = If(uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = 'ID'")), New tDruhUctDokladu(uow) With {.Druh = "ID", .Nazov = "Interný doklad"})
                            ' Only the Oids are kept, because the edit form's lookups are later
                            ' filled by key after this unit of work is disposed.
                            ucet211 = PuDennikTesty.Ucet(uow, "211", "Pokladnica", "211000", "Hlavná pokladnica").Oid
                            ucet411 = PuDennikTesty.Ucet(uow, "411", "Základné imanie", "411000", "Základné imanie").Oid
                            ' The global PU settings record is reused if one exists; FindObject
                            ' with Nothing criteria takes the first stored one.
                            Dim n = If(uow.FindObject(Of tNastaveniaPuGlobal)(Nothing), New tNastaveniaPuGlobal(uow))
                            n.UcetHV = PuDennikTesty.Ucet(uow, "710", "Účet ziskov a strát", "710000", "Účet ziskov a strát")
                            n.UcetSuvahovyKonecny = PuDennikTesty.Ucet(uow, "702", "Konečný účet súvahový", "702000", "Konečný účet súvahový")
                            ' 701000 is the opening balance account that appears in the new year's
                            ' journal against the carried balances.
                            n.UcetSuvahovyZaciatocny = PuDennikTesty.Ucet(uow, "701", "Začiatočný účet súvahový", "701000", "Začiatočný účet súvahový")
                            n.UcetSchvalovanieHV = PuDennikTesty.Ucet(uow, "431", "Výsledok hospodárenia v schvaľovaní", "431000", "VH v schvaľovaní")
                            n.DruhDokladuUzatvDavka = druh
                            n.DruhDokladuOtvDavka = druh
                            uow.CommitChanges()
                            druhOid = druh.Oid
                        End Using
                        ' The application's cached PU settings are reloaded, because the values
                        ' above were committed through a separate unit of work.
                        s.AppData.Nastavenia.GlobalPu.DeepReloadBezKolekcii()
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        ' The PU MDI windows are registered only when the batch window key is
                        ' absent, which avoids a second registration.
                        If Not bMDIMain.Okna.ContainsKey("BarPUUctovneKnihyDavka") Then MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        Dim menu As New MenuPU(okno)
                        menu.BarManager.Items("BarPUUctovneKnihyDavka").PerformClick()
                        ' Cakaj keeps polling until the batch grid is among the open forms, then
                        ' returns it.
                        Dim davka As Form = PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridDavka)().FirstOrDefault())
                        Dim panel = DirectCast(davka.Controls.Find("UPanelGridDennik", True).First(), uPanelGrid)
                        Dim hotovo As Boolean
                        Using KedSaOtvori(Of EditDennik)(Sub(f)
                                                             PuDennikTesty.Zadaj(f, "BLookUpEditXpcDruh", druhOid)
                                                             PuDennikTesty.Zadaj(f, "BSpinEditCislo", 1D)
                                                             PuDennikTesty.Zadaj(f, "BLookUpEditXpcUcet", ucet211)
                                                             PuDennikTesty.Zadaj(f, "BCalcEditMD", 100D)
                                                             Prvok(Of ucPolozkyTlacitka)(f, "UcPolozkyTlacitka1").NovyClick()
                                                             PuDennikTesty.Zadaj(f, "BLookUpEditXpcUcet", ucet411)
                                                             PuDennikTesty.Zadaj(f, "BCalcEditDL", 100D)
                                                             f.BarButtonItemUlozZavri.PerformClick()
                                                             hotovo = True
                                                         End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            ' The wait ends only after the handler has finished and no EditDennik
                            ' is visible, so the posting below sees the saved document.
                            PuDennikTesty.Cakaj(Function() If(hotovo AndAlso Not Application.OpenForms.OfType(Of EditDennik)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        ' Any rule message raised while posting is captured into pravidla, and the
                        ' test expects none.
                        Using ZachytPravidla(pravidla)
                            panel.BarManagerGrid.Items("BarButtonZauctovanie").PerformClick()
                        End Using
                        davka.Close()
                        ' The next year as "Účtovné roky" makes it; the main window switches into it.
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            ' The new year is the current year's start and end shifted by one
                            ' year; NaplnZoznamRokov refreshes the application's year list so that
                            ' ZmenaObdobia can find it.
                            Dim r As New tUctovnyRok(uow) With {.Nazov = rokDo, .Zaciatok = s.AppData.ROT.AppRok.RokuZaciatok.AddYears(1), .Koniec = s.AppData.ROT.AppRok.RokuKoniec.AddYears(1)}
                            uow.CommitChanges()
                            SpolocneAppDataEcoSun.NaplnZoznamRokov(uow, s.AppData)
                        End Using
                        okno.ZmenaObdobia($"{rokDo};1;{CInt(eAplikaciaTyp.Pu)}")
                        ' The closing window's start button is pressed with its default options,
                        ' and the window is closed if it is still open so that the menu click can
                        ' return.
                        Using KedSaOtvori(Of FormRocnaPu)(Sub(f)
                                                              otvorena = True
                                                              Prvok(Of Button)(f, "BSimpleButton2").PerformClick()
                                                              If f.Visible Then f.Close()
                                                          End Sub)
                            Dim rocna As New MenuRocnaUzavierka(okno)
                            rocna.BarManager.Items("BarButtonItemUzavierka").PerformClick()
                        End Using
                        menu.BarManager.Items("BarPUUctovneKnihyDennik").PerformClick()
                        Dim dennik As Form = PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridDennik)().FirstOrDefault())
                        Dim view = DirectCast(dennik.Controls.Find("UPanelGridDennik", True).First(), uPanelGrid).GridView
                        For i = 0 To view.RowCount - 1
                            Dim r = DirectCast(view.GetRow(i), tDennik)
                            ' Each row becomes text such as "211000 100.00 0.00 0": account,
                            ' debit, credit and month period. The invariant culture keeps the
                            ' decimal point fixed whatever the machine's culture.
                            vDenniku.Add(String.Format(Globalization.CultureInfo.InvariantCulture, "{0} {1:0.00} {2:0.00} {3}", r.Ucet?.Ucet, r.MaDat, r.Dal, r.ObdobieMesiac))
                        Next
                        rokOkna = okno.AplikaciaData.ROT.AppRok.Rok
                        Using uow As New UnitOfWorkEcoSun(okno.AplikaciaData)
                            ' The ?. operator leaves hk211 as Nothing when no ledger row exists
                            ' for 211000, so the final equality fails instead of this line
                            ' throwing.
                            hk211 = uow.FindObject(Of tHlavnaKniha)(CriteriaOperator.Parse("Ucet.Ucet = '211000'"))?.MaDat00
                        End Using
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Assert.True(otvorena, "the year-end window did not open")
            ' The opening batch is period 0. 211000 carries the 100 debit, 411000 the 100 credit,
            ' and 701000 a 100 credit.
            Assert.Contains("211000 100.00 0.00 0", vDenniku)
            Assert.Contains("411000 0.00 100.00 0", vDenniku)
            Assert.Contains("701000 0.00 100.00 0", vDenniku)
            Assert.Equal(rokDo, rokOkna)
            Assert.Equal(100D, hk211)
        End Using
    End Sub
End Class
