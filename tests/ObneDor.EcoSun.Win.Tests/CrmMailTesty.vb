Option Strict Off

''' <summary>
''' 014's CRM e-mail (issue 20): an e-mail written from the CRM's organisations to an organisation's contact in the CRM
''' mail window (EmailForm), sent through the SMTP stand-in and recorded in the e-mail history (tMail); a class of its
''' own, as each start of the program runs in its own process.
''' </summary>
Public Class CrmMailTesty

    ''' <summary>
    ''' An organisation with its e-mail contact; the user's SMTP settings and the global "save e-mails to history" with
    ''' its folder are set. CRM -> Organizácie, the organisation's row, the list's mail menu "send by the CRM window"
    ''' (uPanelGrid BarButtonSendCRMkom) opens EmailForm addressed to the contact; the user enters the subject and text
    ''' and presses Odoslať. The stand-in receives the mail for the contact's address, and the database holds it as tMail
    ''' of the organisation, with its subject, its address and its .eml (named by its Oid) in the history folder; System ->
    ''' "História e-mailov" lists it.
    ''' </summary>
    <Fact>
    Public Sub Organizacia_MailOknomCrm_OdoslanyAZaznamenanyPriOrganizacii()
        Dim adresa As String = "objednavky@agrohron.sk"
        Dim predmet As String = "Ponuka osiva na jar"
        Using s As New EcoSunStart(), smtp As New WebServers.StandIn.SmtpServer(Function(u, h) u = "crm@firma.sk" AndAlso h = "heslo-smtp")
            Dim historia = Path.Combine(s.Adresar, "historia")
            Dim orgOid As Guid
            Dim mailOkno As Boolean = False
            Dim vHistorii As Boolean = False
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' The organisation and its e-mail contact (its main mail).
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Agrofarma Hron s.r.o."}
                            Dim cislo As New tKomunikacneCislo(uow) With {.Cislo = adresa, .Organizacia = org,
                                .TypCisla = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID = ?", eTypCisla.Mail))}
                            Assert.NotNull(cislo.TypCisla)
                            org.Mail = cislo
                            uow.CommitChanges()
                            orgOid = org.Oid
                        End Using
                        ' The user's mail settings (the common ones) and the global e-mail history, saved as the
                        ' settings windows save them.
                        Dim u = s.AppData.Nastavenia.Uzivatel
                        u.SpolocneMailNastavenie = True
                        u.MailySmtpServerSys = "127.0.0.1"
                        u.MailySmtpPortSys = smtp.Port
                        u.MailySmtpUzivatelSys = "crm@firma.sk"
                        u.MailySmtpHesloSys = "heslo-smtp"
                        u.MailySmtpOdosielatelMenoSys = "EcoSun CRM"
                        u.MailySmtpOdosielatelAdresaSys = "crm@firma.sk"
                        s.AppData.Nastavenia.Global.WebMailyUlozitDoHistorie = True
                        s.AppData.Nastavenia.Global.WebMailyHistoriaAdresar = historia
                        s.AppData.Nastavenia.Ulozit(s.AppData)

                        Dim grid = CrmOknaTesty.OtvorZMenuCRM(okno, "BarCrmAgendyOrganizacie", "GridOrganizaciaN")
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridOrganizacia", True).First(), uPanelGrid)
                        panel.RefreshGrid()
                        Application.DoEvents()
                        Dim riadok = Enumerable.Range(0, panel.GridView.RowCount).First(Function(i) TryCast(panel.GridView.GetRow(i), tOrganizacia)?.Oid = orgOid)
                        panel.GridView.FocusedRowHandle = riadok
                        Using KedSaOtvori(Of EmailForm)(
                            Sub(f)
                                mailOkno = True
                                CrmOknaTesty.Zadaj(f, "BButtonEditPredmet", predmet)
                                Prvok(Of DevExpress.XtraRichEdit.RichEditControl)(f, "BRichEditControlTelo").Text = "Dobrý deň, posielame jarnú ponuku osiva."
                                Prvok(Of Button)(f, "BSimpleButtonPosli").PerformClick()
                            End Sub)
                            ' The list's mail menu: "send by the CRM window".
                            Dim polozka = DirectCast(GetType(uPanelGrid).GetProperty("BarButtonSendCRMkom", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(panel), DevExpress.XtraBars.BarItem)
                            polozka.PerformClick()
                            CrmOknaTesty.Cakaj(Function() If(mailOkno AndAlso Not Application.OpenForms.OfType(Of EmailForm)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        ' System -> "História e-mailov" lists the mail sent (GridMaily).
                        Using KedSaOtvori(Of GridMaily)(
                            Sub(f)
                                Dim p = DirectCast(f.Controls.Find("uPanelGrid", True).First(), uPanelGrid)
                                vHistorii = CrmOknaTesty.Cakaj(Function() If(Enumerable.Range(0, p.GridView.RowCount).Any(Function(i) TryCast(p.GridView.GetRow(i), tMail)?.Predmet = predmet), "ano", Nothing)) IsNot Nothing
                                f.Close()
                            End Sub)
                            okno.BarManagerMdi.Items.First(Function(i) i.Name = "BarButtonItemHistoriaEmailov").PerformClick()
                        End Using
                    End Sub)
            End Using
            Assert.True(mailOkno, "the CRM mail window did not open; " & String.Join(" | ", s.Hlasky))
            Assert.True(vHistorii, "the mail is not listed in the e-mail history")
            Assert.NotNull(CrmOknaTesty.Cakaj(Function() If(smtp.Messages.Count > 0, "prijaty", Nothing)))
            Dim sprava = smtp.Messages.Single()
            Assert.Equal({adresa}, sprava.Recipients)
            Assert.Contains(predmet, sprava.Data)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim mail = New XPCollection(Of tMail)(uow).Single()
                Assert.Equal(orgOid, mail.Organizacia?.Oid)
                Assert.Equal(predmet, mail.Predmet)
                Assert.Equal(adresa, mail.Komu)
                Assert.Equal(eSposobOdoslania.SMTP, mail.SposobOdoslania)
                Assert.True(File.Exists(Path.Combine(historia, mail.Oid.ToString() & ".eml")), "no " & mail.Oid.ToString() & ".eml in the history")
            End Using
        End Using
    End Sub
End Class
