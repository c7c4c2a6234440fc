' Starts the program with its first set-up dialog cancelled, seeds an internal document kind and
' two accounts (311000 marked as saldo), then sets the Pu bridge, registers its windows and opens
' the batch grid through MenuPU. When EditDennik opens, its handler enters a balanced 100
' debit/credit document with no partner, saves while rules are captured, records whether the form
' stayed visible and closes it without saving. The seeding is committed before the form's lookups
' receive the Oids. Afterwards the caught rule, the open form and the empty document table are
' checked.
Option Strict Off

Imports ObneDor.EcoSun.Win.Pu

''' <summary>The journal line's saldo rule (issue 22), in a process of its own as every program start.</summary>
Public Class PuDennikSaldoTesty

    ''' <summary>
    ''' An internal document whose debit line is on 311000, an account kept in the saldo (tUcetAnalytika.Saldo), with no
    ''' balance entry and no partner: Uložiť a zavrieť is refused with the line's saldo rule (tDennikValidator, which
    ''' EditDennik turns on for the validation), the form stays open, and the database holds no document.
    ''' </summary>
    <Fact>
    Public Sub Dennik_SaldokontnyUcetBezSalda_Odmietnuty()
        Using s As New EcoSunStart()
            Dim pravidla As New List(Of String)
            Dim otvoreny As Boolean
            ' The first set-up offer is dismissed with Zrušiť, so the main window runs without
            ' creating an own organisation.
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim druhOid, ucet311, ucet602 As Object
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            ' Reuses an existing "ID" kind when the database already has one, so
                            ' the seeding never adds a duplicate kind.
                            Dim druh = If(uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = 'ID'")), New tDruhUctDokladu(uow) With {.Druh = "ID", .Nazov = "Interný doklad"})
                            Dim odberatelia = PuDennikTesty.Ucet(uow, "311", "Odberatelia", "311000", "Odberatelia tuzemskí")
                            ' Marking the account as saldo is what makes the validator demand a
                            ' saldo entry for its debit line.
                            odberatelia.Saldo = True
                            ucet311 = odberatelia.Oid
                            ucet602 = PuDennikTesty.Ucet(uow, "602", "Tržby z predaja služieb", "602000", "Tržby za služby").Oid
                            uow.CommitChanges()
                            druhOid = druh.Oid
                        End Using
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        ' Windows are registered only once; a second InitMdiOkna would add the
                        ' batch key again.
                        If Not bMDIMain.Okna.ContainsKey("BarPUUctovneKnihyDavka") Then MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        Dim menu As New MenuPU(okno)
                        menu.BarManager.Items("BarPUUctovneKnihyDavka").PerformClick()
                        Dim panel = DirectCast(PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridDavka)().FirstOrDefault()).Controls.Find("UPanelGridDennik", True).First(), uPanelGrid)
                        Using KedSaOtvori(Of EditDennik)(Sub(f)
                                                             PuDennikTesty.Zadaj(f, "BLookUpEditXpcDruh", druhOid)
                                                             PuDennikTesty.Zadaj(f, "BSpinEditCislo", 1D)
                                                             PuDennikTesty.Zadaj(f, "BLookUpEditXpcUcet", ucet311)
                                                             PuDennikTesty.Zadaj(f, "BCalcEditMD", 100D)
                                                             Prvok(Of ucPolozkyTlacitka)(f, "UcPolozkyTlacitka1").NovyClick()
                                                             PuDennikTesty.Zadaj(f, "BLookUpEditXpcUcet", ucet602)
                                                             PuDennikTesty.Zadaj(f, "BCalcEditDL", 100D)
                                                             Using ZachytPravidla(pravidla)
                                                                 f.BarButtonItemUlozZavri.PerformClick()
                                                                 ' Waits until the refused save has reported at least
                                                                 ' one rule; the capture ends with the Using block.
                                                                 PuDennikTesty.Cakaj(Function() If(pravidla.Count > 0, pravidla, Nothing))
                                                             End Using
                                                             ' Read before Close, so it records that the refused
                                                             ' save left the form open.
                                                             otvoreny = f.Visible
                                                             Dim odpoved = DevExpress.XtraEditors.XtraMessageBox.Answer
                                                             ' The save question raised by Close is answered No,
                                                             ' so nothing is written; the previous answer is
                                                             ' restored afterwards.
                                                             DevExpress.XtraEditors.XtraMessageBox.Answer = Function(t, c, b) DialogResult.No
                                                             f.Close()
                                                             DevExpress.XtraEditors.XtraMessageBox.Answer = odpoved
                                                         End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            ' Waits until the edit form has been closed and removed, before the
                            ' run ends.
                            PuDennikTesty.Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditDennik)().Any(), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            ' The saldo rule must be among the caught rules, reported as Critical.
            Assert.Contains("Critical: Účet je saldokontný, doklad musí byť zapísaný do norritec", pravidla)
            Assert.True(otvoreny)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                ' The refused document must not have been written to the database.
                Assert.Empty(New XPCollection(Of tDennikDoklad)(uow))
            End Using
        End Using
    End Sub
End Class
