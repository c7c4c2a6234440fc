Option Strict Off

''' <summary>
''' 014's CRM mailing (issue 20): a mailing entered in the CRM's mailing window (GridMailing, EditMailing), addressed
''' to two organisations' mail contacts, sent through the SMTP stand-in and recorded per recipient (tMailZoznam); a
''' class of its own, as each start of the program runs in its own process.
''' </summary>
Public Class CrmMailingTesty

    ''' <summary>
    ''' Two organisations with their e-mail contacts; the user's SMTP settings; the CRM's mailing module on. CRM ->
    ''' E-mailingy, Nový: EditMailing with its description, subject, the HTML template type and the template file; on
    ''' its "prepared" tab "Pridať adresátov" picks both contacts from the mail addresses' list; Uložiť a zavrieť. In
    ''' the list the mailing's prepared recipients are sent with "Odoslať všetkým" (confirmed). The stand-in receives
    ''' one mail for each address, with the subject, as HTML, and each recipient's record of the
    ''' mailing is Odoslané, "OK", with its sending date, and listed on the "sent" tab.
    ''' </summary>
    <Fact>
    Public Sub Mailing_DvomAdresatom_OdoslanyAZaznamenanyPreKazdeho()
        Dim adresy = {"objednavky@agrohron.sk", "info@lesydolina.sk"}
        Dim predmet As String = "Ponuka osiva na jar 2026"
        Using s As New EcoSunStart(), smtp As New WebServers.StandIn.SmtpServer(Function(u, h) u = "crm@firma.sk" AndAlso h = "heslo-smtp")
            Dim sablona = Path.Combine(s.Adresar, "ponuka.html")
            File.WriteAllText(sablona, "<html><body><p>Posielame jarnú ponuku osiva.</p></body></html>")
            Dim editOtvoreny As Boolean = False
            Dim odoslane As Integer = 0
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim typ = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID = ?", eTypCisla.Mail))
                            For Each a In adresy
                                Dim org As New tOrganizacia(uow) With {.Nazov = "Firma " & a}
                                org.Mail = New tKomunikacneCislo(uow) With {.Cislo = a, .Organizacia = org, .TypCisla = typ}
                            Next
                            uow.CommitChanges()
                        End Using
                        Dim u = s.AppData.Nastavenia.Uzivatel
                        u.SpolocneMailNastavenie = True
                        u.MailySmtpServerSys = "127.0.0.1"
                        u.MailySmtpPortSys = smtp.Port
                        u.MailySmtpUzivatelSys = "crm@firma.sk"
                        u.MailySmtpHesloSys = "heslo-smtp"
                        u.MailySmtpOdosielatelMenoSys = "EcoSun CRM"
                        u.MailySmtpOdosielatelAdresaSys = "crm@firma.sk"
                        s.AppData.Nastavenia.Global.CrmModulyMailingy = True
                        s.AppData.Nastavenia.Ulozit(s.AppData)
                        ' As the main window starts: the mail settings are read and the windows prepared for the menu.
                        MailyEcoSun.Start(s.AppData)
                        okno.PripravOknaNaMenu()
                        Dim grid = CrmOknaTesty.OtvorZMenuCRM(okno, "BarCrmAgendyEMailingy", "GridMailing")
                        Dim mailingy = Prvok(Of uPanelGrid)(grid, "PanelGridMailing")
                        Dim pripravene = Prvok(Of uPanelGrid)(grid, "UPanelGridPripravene")
                        Using KedSaOtvori(Of EditMailing)(
                            Sub(f)
                                editOtvoreny = True
                                CrmOknaTesty.Zadaj(f, "BTextEditPopis", "Jar 2026")
                                CrmOknaTesty.Zadaj(f, "BTextEditPredmet", predmet)
                                Dim typSablony = Prvok(Of bRadioGroup)(f, "BRadioGroup1")
                                typSablony.SelectedIndex = eTypSablonyMailingu.HTML
                                For Each b As Binding In typSablony.DataBindings
                                    b.WriteValue()
                                Next
                                CrmOknaTesty.Zadaj(f, "BButtonEditSablona", sablona)
                                Using KedSaOtvori(Of frmVyberZGridu)(
                                    Sub(v)
                                        Dim p = Prvok(Of uPanelGrid)(v, "UPanelGridVyber")
                                        For Each i In Enumerable.Range(0, p.GridView.RowCount).Where(Function(r) adresy.Contains(TryCast(p.GridView.GetRow(r), tKomunikacneCislo)?.Cislo))
                                            p.GridView.SelectRow(i)
                                        Next
                                        p.BarButtonItemVyber1.PerformClick()
                                    End Sub)
                                    Polozka(Prvok(Of uPanelGrid)(f, "UPanelGridPripravene"), "BarButtonPridatAdresátov").PerformClick()
                                End Using
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            mailingy.BarButtonItemNovy.PerformClick()
                            CrmOknaTesty.Cakaj(Function() If(editOtvoreny AndAlso Not Application.OpenForms.OfType(Of EditMailing)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        ' The mailing's row in the list, its prepared recipients sent to all.
                        mailingy.RefreshGrid()
                        Application.DoEvents()
                        Dim pm = mailingy.GridView
                        pm.FocusedRowHandle = Enumerable.Range(0, pm.RowCount).First(Function(i) TryCast(pm.GetRow(i), tMailing)?.Predmet = predmet)
                        Application.DoEvents()
                        Assert.Equal(2, pripravene.GridView.RowCount)
                        Polozka(pripravene, "BarButtonVsetkym").PerformClick()
                        ' Until the sending worker has finished (its progress label hidden again); then the "sent" tab.
                        Dim priebeh = Prvok(Of Control)(grid, "BLabelControlOdosielanie")
                        CrmOknaTesty.Cakaj(Function() If(smtp.Messages.Count >= 2 AndAlso Not priebeh.Visible, "odoslane", Nothing))
                        CrmOknaTesty.Karta(grid, "LayoutControlGroup3")
                        odoslane = Prvok(Of uPanelGrid)(grid, "UPanelGridOdoslane").GridView.RowCount
                    End Sub)
            End Using
            Assert.True(editOtvoreny, "the mailing's edit window did not open; " & String.Join(" | ", s.Hlasky))
            Assert.Equal(adresy.OrderBy(Function(a) a), smtp.Messages.Select(Function(m) m.Recipients.Single()).OrderBy(Function(a) a))
            Assert.All(smtp.Messages, Sub(m)
                                          Assert.Contains(predmet, m.Data)
                                          Assert.Contains("text/html", m.Data)
                                      End Sub)
            Assert.Equal(2, odoslane)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim mailing = New XPCollection(Of tMailing)(uow).Single()
                Dim zoznam = mailing.ZoznamMailov.Cast(Of tMailZoznam)().ToList()
                Assert.Equal(adresy.OrderBy(Function(a) a), zoznam.Select(Function(z) z.MailKontakt.Cislo).OrderBy(Function(a) a))
                Assert.All(zoznam, Sub(z)
                                       Assert.Equal(EnumStavMailingu.Odoslané, z.Stav)
                                       Assert.Equal("OK", z.PopisStavu)
                                       Assert.NotEqual(Date.MinValue, z.DatumOdoslania)
                                   End Sub)
            End Using
        End Using
    End Sub

    Private Shared Function Polozka(panel As uPanelGrid, meno As String) As DevExpress.XtraBars.BarItem
        Return panel.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(b) b.Name = meno)
    End Function
End Class
