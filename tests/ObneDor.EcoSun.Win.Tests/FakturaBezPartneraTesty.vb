' Checks that an issued invoice with a type but no partner cannot be saved. The test seeds the own
' organisation with a main bank account, switches on invoices and the warehouse, opens EditVE
' through Nový of the issued-invoices grid, picks type 200-00 and clicks Uložiť a zavrieť.
' ZachytPravidla gathers the broken validation rules into pravidla, and the form callback records
' whether the form stayed open. Any exception is held in chyba and rethrown after the application
' ends, and finally the database must hold no tDokladVE.
Option Strict Off

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>An issued invoice with no partner (issue 23): refused as 002's EditVE refuses it.</summary>
Public Class FakturaBezPartneraTesty

    ''' <summary>
    ''' "FA vystavené", Nový: the invoice type 200-00 picked, no partner; Uložiť a zavrieť. The save is refused with the
    ''' broken rule of the document's validator (041 tDokladPEVEValidator: ValidaciaOrganizacia, "Organizácia musí byť
    ''' zadaná"), the form stays open, and no invoice is stored.
    ''' </summary>
    <Fact>
    Public Sub FakturaVystavena_BezPartnera_Odmietnuta()
        Dim pravidla As New List(Of String)
        Dim chyba As Exception = Nothing
        ' Names of the edit forms opened, so the test can show that only EditVE opened and that
        ' the wait does not end before it has.
        Dim otvorene As New List(Of String)
        ' Read inside the callback before its Finally closes the form.
        Dim ostalaOtvorena As Boolean = False
        Using s As New EcoSunStart()
            ' Both helpers act only while this block lasts: the start dialog is cancelled and
            ' broken rules are collected.
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        Dim typOid As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
                            ' The own organisation's main bank account, which an issued invoice names (ValidaciaVlastnyBU).
                            Dim banka As New tBankovyUstav(uow) With {.Kod = "1100", .Nazov = "Tatra banka", .SWIFT = "TATRSKBX"}
                            firma.HlavnyUcet = New tBankovyUcet(uow) With {.Organizacia = firma, .BankUstav = banka, .IBAN = "SK2411000000002612345678", .NazovBankovehoUctu = "Stavebniny Zvolen"}
                            ' 200-00 must already be in the database, since First throws if it is
                            ' absent; only its key is kept, to be looked up again in the form's
                            ' session.
                            typOid = New XPQuery(Of tDokladTyp)(uow).First(Function(t) t.Kod = "200-00").Oid
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                        End Using
                        s.AppData.Nastavenia.Global.FenrevelModulyFaktury = True
                        SkladPohybyTesty.ZapniSklad(s)
                        If Not bMDIMain.Okna.ContainsKey("BarOASISVstupyDokladyVydajOdbytFaktury") Then MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVstupyDokladyVydajOdbytFaktury"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridVEFA)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridVe)().First()
                        Using KedSaOtvori(Of EditVE)(
                            Sub(f)
                                otvorene.Add(f.GetType.Name)
                                Try
                                    ' The type is fetched through the form's own unit of work, so
                                    ' the editor gets an object of the session the form saves
                                    ' with.
                                    CrmOknaTesty.Zadaj(f, "BLookUpTypDokladu", f.EditUnitOfWork.GetObjectByKey(Of tDokladTyp)(typOid))
                                    f.BarButtonItemUlozZavri.PerformClick()
                                    ' Waits until at least one broken rule has been captured, the
                                    ' sign that the save was refused.
                                    CrmOknaTesty.Cakaj(Function() If(pravidla.Count > 0, "odmietnute", Nothing))
                                    ' Checked before Finally closes the form, so it is true only
                                    ' if the refused form is still shown.
                                    ostalaOtvorena = Not f.IsDisposed AndAlso f.Visible
                                Catch ex As Exception
                                    chyba = ex
                                Finally
                                    ' Closing without saving ends the form, so the outer wait can
                                    ' finish.
                                    If Not f.IsDisposed AndAlso f.Visible Then
                                        f.SkonciBezZmien = True
                                        f.Close()
                                    End If
                                End Try
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            ' The count check keeps the wait from ending before EditVE has even
                            ' opened.
                            CrmOknaTesty.Cakaj(Function() If(otvorene.Count > 0 AndAlso Not Application.OpenForms.OfType(Of EditVE)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("the invoice form failed", chyba)
            Assert.Equal({"EditVE"}, otvorene)
            ' Matched only by the end of the text, so whatever precedes the message in the
            ' captured text does not matter.
            Assert.Contains(pravidla, Function(p) p.EndsWith("Organizácia musí byť zadaná"))
            Assert.True(ostalaOtvorena, "the refused invoice's form closed")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                ' The refusal must leave no issued document in the database.
                Assert.Empty(New XPCollection(Of tDokladVE)(uow))
            End Using
        End Using
    End Sub
End Class
