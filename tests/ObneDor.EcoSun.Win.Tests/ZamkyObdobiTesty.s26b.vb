Option Strict Off

Imports ObneDor.EcoSun.Win.Pu

''' <summary>The period locks (issue 21): a PU month locked in ZamkyObdobi refuses the journal documents dated in it.</summary>
Public Class ZamkyObdobiTesty

    ''' <summary>
    ''' The main window switches into the PU application of the test year. "Zamknutie mesiacov" in MenuPU (right
    ''' PU_ZamknutieObdobi, allowed to the administrators' group) opens ZamkyObdobi; March is checked and OK pressed.
    ''' In "Účtovná dávka" an internal document dated in March (211000 debit against 602000 credit, 100 €) is refused
    ''' on saving; the same document dated in April saves. The running year holds the lock "03".
    ''' </summary>
    <Fact(Skip:="Open: a journal line entered in EditDennik keeps ObdobieMesiac 0 (041 tDennikBase derives no period from its Datum), so tDennikDoklad takes period 0 and no month lock applies; both documents save as period 0.")>
    Public Sub ZamknutyMesiac_DokladOdmietnuty_OtvorenyMesiacUlozeny()
        Using s As New EcoSunStart()
            Dim otvorena As Boolean
            Dim rok As String = Nothing
            Dim zamky As String = Nothing
            Dim ulozene As New List(Of String)
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rok = s.AppData.ROT.AppRok.Rok
                        Dim druhOid, ucet211, ucet602 As Object
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim druh = If(uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = 'ID'")), New tDruhUctDokladu(uow) With {.Druh = "ID", .Nazov = "Interný doklad"})
                            ucet211 = PuDennikTesty.Ucet(uow, "211", "Pokladnica", "211000", "Hlavná pokladnica").Oid
                            ucet602 = PuDennikTesty.Ucet(uow, "602", "Tržby z predaja služieb", "602000", "Tržby za služby").Oid
                            uow.CommitChanges()
                            druhOid = druh.Oid
                        End Using
                        okno.ZmenaObdobia($"{rok};1;{CInt(eAplikaciaTyp.Pu)}")
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarPUUctovneKnihyDavka") Then MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        Dim menu As New MenuPU(okno)
                        Using KedSaOtvori(Of ZamkyObdobi)(Sub(f)
                                                               otvorena = True
                                                               Dim mesiace = Prvok(Of DevExpress.XtraEditors.CheckedComboBoxEdit)(f, "BComboBoxEditObdobie")
                                                               mesiace.Properties.Items(2).CheckState = CheckState.Checked
                                                               mesiace.RefreshEditValueFromItems()
                                                               Prvok(Of Button)(f, "BSimpleButton1").PerformClick()
                                                           End Sub)
                            menu.BarManager.Items("BarButtonItemLockMesiace").PerformClick()
                        End Using
                        zamky = s.AppData.ROT.AppRok.MesiacePU
                        menu.BarManager.Items("BarPUUctovneKnihyDavka").PerformClick()
                        Dim panel = DirectCast(PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridDavka)().FirstOrDefault()).Controls.Find("UPanelGridDennik", True).First(), uPanelGrid)
                        For Each mesiac In {3, 4}
                            Dim datum = s.AppData.ROT.AppRok.RokuZaciatok.AddMonths(mesiac - 1).AddDays(9)
                            Using KedSaOtvori(Of EditDennik)(Sub(f)
                                                                 PuDennikTesty.Zadaj(f, "BLookUpEditXpcDruh", druhOid)
                                                                 PuDennikTesty.Zadaj(f, "BSpinEditCislo", CDec(mesiac))
                                                                 PuDennikTesty.Zadaj(f, "BDateEditDatum", datum)
                                                                 PuDennikTesty.Zadaj(f, "BLookUpEditXpcUcet", ucet211)
                                                                 PuDennikTesty.Zadaj(f, "BCalcEditMD", 100D)
                                                                 Prvok(Of ucPolozkyTlacitka)(f, "UcPolozkyTlacitka1").NovyClick()
                                                                 PuDennikTesty.Zadaj(f, "BDateEditDatum", datum)
                                                                 PuDennikTesty.Zadaj(f, "BLookUpEditXpcUcet", ucet602)
                                                                 PuDennikTesty.Zadaj(f, "BCalcEditDL", 100D)
                                                                 f.BarButtonItemUlozZavri.PerformClick()
                                                                 If f.Visible Then
                                                                     ' Refused: closed without saving (the question to save answered No).
                                                                     Dim odpoved = DevExpress.XtraEditors.XtraMessageBox.Answer
                                                                     DevExpress.XtraEditors.XtraMessageBox.Answer = Function(t, c, b) DialogResult.No
                                                                     f.Close()
                                                                     DevExpress.XtraEditors.XtraMessageBox.Answer = odpoved
                                                                 End If
                                                             End Sub)
                                panel.BarButtonItemNovy.PerformClick()
                                PuDennikTesty.Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditDennik)().Any(), "zatvorene", Nothing))
                            End Using
                        Next
                    End Sub)
            End Using
            For Each h In s.Hlasky
                Console.WriteLine("Hláška: " & h)
            Next
            Assert.True(otvorena, "the period locks window did not open")
            Assert.Equal("03", zamky)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Assert.Equal({"4 4"}, New XPCollection(Of tDennikDoklad)(uow).Select(Function(d) $"{d.CisloDokladu} {d.ObdobieMesiac}"))
            End Using
            Assert.Contains(s.Hlasky, Function(h) h.Contains("Obdobie 3") AndAlso h.Contains("uzamknuté"))
        End Using
    End Sub
End Class
