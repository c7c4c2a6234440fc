Option Strict Off

''' <summary>A new organisation in CRM without its required name (issue 20).</summary>
Public Class CrmOrganizaciaPovinneTesty

    ''' <summary>
    ''' CRM -> Organizácie, Nový (EditOrganizaciaN): only the invoicing address's street and city are entered, the name
    ''' is left empty; Uložiť a zavrieť is refused with the form's list of broken rules, which names the empty name
    ''' (041 tOrganizaciaValidator.ValidaciaNazov); the form stays open, and nothing is stored.
    ''' </summary>
    <Fact>
    Public Sub Organizacie_NovaBezNazvu_Odmietnuta()
        Using s As New EcoSunStart()
            Dim pravidla As New List(Of String)
            Dim otvoreny As Boolean
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim grid = CrmOknaTesty.OtvorZMenuCRM(okno, "BarCrmAgendyOrganizacie", "GridOrganizaciaN")
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridOrganizacia", True).First(), uPanelGrid)
                        Using KedSaOtvori(Of EditOrganizaciaN)(
                            Sub(f)
                                Dim fakturacna = f.Controls.Find("UPanelAdresaFakturacna", True).First()
                                CrmOknaTesty.Zadaj(fakturacna, "txtUlica", "Hlavná 5")
                                CrmOknaTesty.Zadaj(fakturacna, "cmbMesto", "Brezno")
                                Using ZachytPravidla(pravidla)
                                    f.BarButtonItemUlozZavri.PerformClick()
                                    CrmOknaTesty.Cakaj(Function() If(pravidla.Count > 0, pravidla, Nothing))
                                End Using
                                otvoreny = f.Visible
                                Dim odpoved = DevExpress.XtraEditors.XtraMessageBox.Answer
                                DevExpress.XtraEditors.XtraMessageBox.Answer = Function(t, c, b) DialogResult.No
                                f.Close()
                                DevExpress.XtraEditors.XtraMessageBox.Answer = odpoved
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            CrmOknaTesty.Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditOrganizaciaN)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            Assert.Contains("Critical: Názov nesmie byť prázdny", pravidla)
            Assert.True(otvoreny, "the form closed though its name is empty")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Assert.DoesNotContain(New XPCollection(Of tAdresa)(uow), Function(a) a.Ulica = "Hlavná 5")
            End Using
        End Using
    End Sub
End Class
