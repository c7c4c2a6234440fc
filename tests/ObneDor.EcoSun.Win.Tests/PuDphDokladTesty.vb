' Seeds a cash receipt with one VAT line in its own unit of work, then drives the PU menu of the
' running application to the VAT-row grid and asks it to show the document behind the first row.
' Values are captured into locals inside the Spusti callback. They are asserted only after the
' application has closed. The handlers given to KedSaOtvori read and close each window they
' receive.
Option Strict Off

Imports ObneDor.EcoSun.Win.Pu

''' <summary>The 012 VAT records (issue 22): the document behind a VAT row opened through the PU bridge's option 6.</summary>
Public Class PuDphDokladTesty

    ''' <summary>
    ''' A cash receipt of the cash desk "1" (kind PPD, number 1): one line of 123.00 € at 23 %, base 100.00, VAT 23.00;
    ''' saving it builds its VAT row (tDph). "Položky DPH" clicked in MenuPU (GridDphPolozky), the row focused and
    ''' "Ukáž doklad" clicked: uPanelGridDPH hands the row to MostikPu's option 6, which opens EditPokladnicnyDoklad on
    ''' that receipt.
    ''' </summary>
    <Fact>
    Public Sub PolozkyDph_UkazDoklad_OtvoriPokladnicnyDoklad()
        Dim dokladOid As Guid
        Dim vRiadku As Object = Nothing
        Dim otvoreny As tPokladnicnyDoklad = Nothing
        Using s As New EcoSunStart()
            ' When the ZaciatokEcoSun window appears, its BSimpleButtonZrusit button is clicked so
            ' the run can go on to the main window.
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim druh As New tDruhUctDokladu(uow) With {.Druh = "PPD", .Nazov = "Príjmový pokladničný doklad"}
                            Dim pokladna As New tPokladna(uow) With {.Cislo = "1", .Nazov = "Hlavná pokladňa", .PrijemDruhDokladu = druh, .Ucet = PuDennikTesty.Ucet(uow, "211", "Pokladnica", "211000", "Hlavná pokladnica")}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim doklad As New tPokladnicnyDoklad(uow) With {.Pokladna = pokladna, .PV = ePoklPohyb.Príjem, .DruhDokladu = druh, .CisloDokladu = 1}
                            Dim pol As New tPokladnicnyDokladPol(uow) With {.PokladnaDoklad = doklad, .DphSadzba = dph, .Prijem = 123D, .PrijemZaklad = 100D, .PrijemDPH = 23D, .Ucet = PuDennikTesty.Ucet(uow, "602", "Tržby z predaja služieb", "602000", "Tržby za služby")}
                            ' The receipt is committed before any window opens, because saving is
                            ' what builds the VAT row that the grid later lists.
                            uow.CommitChanges()
                            dokladOid = doklad.Oid
                        End Using
                        ' The PU bridge is installed and initialized before the menu is built.
                        ' InitMdiOkna runs only while the VAT-items key is not yet in
                        ' bMDIMain.Okna, so a later test in the same process does not register the
                        ' windows again.
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarPUDPHPolozkyDPH") Then MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        Dim menu As New MenuPU(okno)
                        menu.BarManager.Items("BarPUDPHPolozkyDPH").PerformClick()
                        Dim grid As Form = PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridDphPolozky)().FirstOrDefault())
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridEcoSunPredkontacie", True).First(), uPanelGridDPH)
                        ' Row 0 is focused because the seeded receipt gives the only VAT row. The
                        ' null-conditional chain leaves vRiadku as Nothing if the row or its
                        ' receipt link is missing, so the final check fails instead of throwing
                        ' here.
                        panel.GridView.FocusedRowHandle = 0
                        vRiadku = panel.EdittDph?.PokladnaDoklad?.Oid
                        Dim hotovo As Boolean = False
                        Using KedSaOtvori(Of EditPokladnicnyDoklad)(
                            Sub(f)
                                ' The handler captures the opened form's edit object and sets
                                ' SkonciBezZmien before Close. hotovo proves that the handler ran
                                ' at all.
                                otvoreny = TryCast(f.EditObject, tPokladnicnyDoklad)
                                f.SkonciBezZmien = True
                                f.Close()
                                hotovo = True
                            End Sub)
                            panel.BarManagerGrid.Items("BarButtonItemUkazDoklad").PerformClick()
                        End Using
                        Assert.True(hotovo, "the cash document's edit window did not open")
                    End Sub)
            End Using
        End Using
        ' CObj boxes the Guid so it compares with the Object read from the row.
        Assert.Equal(CObj(dokladOid), vRiadku)
        Assert.NotNull(otvoreny)
        Assert.Equal(dokladOid, otvoreny.Oid)
        Assert.Equal(123D, otvoreny.Prijem)
    End Sub
End Class
