' Sends an overdue issued invoice through the receivables grid into the reminder form twice, then
' checks the mail, the stored event and what the form offers. Setup commits the own and customer
' organisations, a reminder mail contact, a VAT rate and the invoice. It then stores mail settings
' aimed at a local SMTP server, writes the RTF templates and grants module permissions. The first
' pass sends the reminder; the second ticks "don't send again", counts the offered rows and
' cancels. The lists filled during the callback are asserted afterwards, together with the
' received message, its PDF attachment and the single event record.
Option Strict Off

''' <summary>A balance with a reminder generated (issue 21): the reminders of 014 SaldoUpomienkyForm from "Pohľadávky FV".</summary>
Public Class SaldoUpomienkyTesty

    ''' <summary>
    ''' An issued invoice of 24.60 due 30 days ago to a customer whose e-mail contact takes reminders; the first
    ''' reminder's templates lie where the reminder form looks for them (SaldoUpomienky.VratSablonaOriginalCesta). Faktúry
    ''' -> "Pohľadávky FV" (GridSaldoFV) lists its balance; "Odoslať/uložiť upomienky" opens SaldoUpomienkyForm, which
    ''' offers the invoice (7 days past due, the first kind "Prvá upomienka"); Odoslať mails the reminder to the contact
    ''' (SMTP stand-in) with the merged text and its PDF, and stores the event "first reminder by e-mail" on the balance.
    ''' Opened again with "don't send this kind again", the form no longer offers the balance.
    ''' </summary>
    <Fact>
    Public Sub FakturaPoSplatnosti_PrvaUpomienka_OdoslanaAZaznamenanaPriSalde()
        ' The customer's reminder address; the received message must name only it as recipient.
        Dim adresa As String = "uctaren@stavbyhron.sk"
        ' ponuka takes the form's row count on each pass, and hlasenia the captured rule messages.
        Dim ponuka As New List(Of Integer), hlasenia As New List(Of String)
        Dim predmety As New List(Of Object)
        Dim saldoOid As Guid
        ' The local SMTP server accepts only the user and password set in the mail settings below;
        ' its Port feeds those settings and its Messages are read after the run.
        Using s As New EcoSunStart(), smtp As New WebServers.StandIn.SmtpServer(Function(u, h) u = "fakturacia@stavebniny.sk" AndAlso h = "heslo")
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(hlasenia)
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
                            Dim banka As New tBankovyUstav(uow) With {.Kod = "1100", .Nazov = "Tatra banka", .SWIFT = "TATRSKBX"}
                            firma.HlavnyUcet = New tBankovyUcet(uow) With {.Organizacia = firma, .BankUstav = banka, .IBAN = "SK2411000000002612345678", .NazovBankovehoUctu = "Stavebniny Zvolen"}
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Stavby Hron s.r.o.", .ICO = "36000011"}
                            ' The contact is flagged for reminders, and its type is looked up by
                            ' the mail type id.
                            org.Mail = New tKomunikacneCislo(uow) With {.Cislo = adresa, .Organizacia = org, .MailUpomienky = True,
                                .TypCisla = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID = ?", eTypCisla.Mail))}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            uow.CommitChanges()
                            ' The own organisation is fetched by key into the global settings'
                            ' session rather than using this unit of work's object, which ends at
                            ' End Using.
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            Dim fa As New tDokladVE(uow) With {.Typ = New XPQuery(Of tDokladTyp)(uow).First(Function(t) t.Kod = "200-00"), .FA = True,
                                .DatumV = Today.AddDays(-44), .DatumDanPln = Today.AddDays(-44), .Organizacia = org}
                            ' The due date lies 30 days back, which makes the detail template
                            ' produce "po splatnosti 30 dni".
                            fa.DatumSplatnosti = Today.AddDays(-30)
                            fa.Polozky.Add(New tPolFS(uow) With {.Nazov = "Cement 25 kg", .DphSadzba = dph, .Vydaj = 2D, .CenaBezDph = 10D})
                            ' Sumcen(True) totals the invoice: 2 × 10 = 20, plus 23 % VAT 4.60,
                            ' gives 24.60, the amount later checked on the balance.
                            fa.Sumcen(True)
                            uow.CommitChanges()
                            ' The balance exists once the invoice is committed; its key is used to
                            ' find the grid row and is checked on the event record.
                            saldoOid = fa.Saldo.Oid
                        End Using
                        Dim u = s.AppData.Nastavenia.Uzivatel
                        u.SpolocneMailNastavenie = True
                        u.MailySmtpServerSys = "127.0.0.1"
                        u.MailySmtpPortSys = smtp.Port
                        u.MailySmtpUzivatelSys = "fakturacia@stavebniny.sk"
                        u.MailySmtpHesloSys = "heslo"
                        u.MailySmtpOdosielatelAdresaSys = "fakturacia@stavebniny.sk"
                        ' The shared mail settings point to the local port with the credentials it
                        ' accepts. Ulozit stores them before MailyEcoSun.Start reads them.
                        s.AppData.Nastavenia.Ulozit(s.AppData)
                        ' As the main window starts: the mail settings are read.
                        MailyEcoSun.Start(s.AppData)
                        ' The first reminder's templates: the letter (its customer, its totals and the table of its
                        ' invoices) and one row of that table.
                        Dim rtf = Function(t As String) "{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\pard " & t & "\par}"
                        ' pole wraps a name in an RTF MERGEFIELD with an empty result; the merge
                        ' fills Organizacia.Nazov, Sumar, VarSymbol and PoSplatnosti.
                        Dim pole = Function(n As String) "{\field{\*\fldinst MERGEFIELD " & n & "}{\fldrslt }}"
                        ' The templates go into the original RTF template folder, the one the
                        ' reminder form reads.
                        Dim sablony = s.AppData.Cesty.DefaultDir(Cesty.eTypDefault._SablonyRtf, EnumDefDir.Original)
                        File.WriteAllText(Path.Combine(sablony, "MailyMerge_SaldoUpomienkaPrva.rtf"), rtf("Upomienka pre " & pole("Organizacia.Nazov") & ", dlzna suma " & pole("Sumar") & "\par {\field{\*\fldinst DOCVARIABLE MasterDetail}{\fldrslt }}"))
                        File.WriteAllText(Path.Combine(sablony, "MailyMerge_SaldoUpomienkaPrvaDetail.rtf"), rtf("Faktura VS " & pole("VarSymbol") & " po splatnosti " & pole("PoSplatnosti") & " dni"))
                        ' The Fenrevel module and its invoice and balance switches are turned on,
                        ' the permission list is built, each user's permissions are initialised
                        ' and the current user's permissions are reloaded before the receivables
                        ' window opens.
                        s.AppData.SpolocneAppData.Moduly.Fenrevel = True
                        s.AppData.Nastavenia.Global.FenrevelModulyFaktury = True
                        s.AppData.Nastavenia.Global.FenrevelModulySaldo = True
                        OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
                        Using uow As New UnitOfWorkSun(s.AppData)
                            For Each pouz As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                                Opravnenie.InicializujOpravneniaSolo(pouz, uow)
                            Next
                            uow.CommitChanges()
                        End Using
                        s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
                        ' The receivables MDI windows are registered only when their key is
                        ' absent.
                        If Not bMDIMain.Okna.ContainsKey("BarButtonItemPohladavky") Then MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarButtonItemPohladavky"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridSaldoFV)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridSaldo)().First()
                        ' Waits until some grid row is the tSaldo whose key matches the invoice's
                        ' balance.
                        Assert.NotNull(CrmOknaTesty.Cakaj(Function() Enumerable.Range(0, panel.GridView.RowCount).Cast(Of Object)().FirstOrDefault(Function(r) TryCast(panel.GridView.GetRow(CInt(r)), tSaldo)?.Oid = saldoOid)))
                        Dim upomienky = panel.BarManagerGrid.Items.First(Function(i) i.Name = "BarButtonItemUpomienky")
                        ' On the False pass the reminder is sent; on the True pass
                        ' BCheckEditNeodosielatZnova is ticked, the offer is counted and the form
                        ' is cancelled.
                        For Each znova In {False, True}
                            Dim hotovo As Boolean = False
                            Using KedSaOtvori(Of SaldoUpomienkyForm)(
                                Sub(f)
                                    If znova Then Prvok(Of DevExpress.XtraEditors.CheckEdit)(f, "BCheckEditNeodosielatZnova").Checked = True
                                    Dim zoznam = Prvok(Of DevExpress.XtraGrid.GridControl)(f, "BGridControlZoznam")
                                    ' DataRowCount is the number of rows offered; the expected {1,
                                    ' 0} means the balance that was already sent is not offered
                                    ' again.
                                    ponuka.Add(DirectCast(zoznam.MainView, DevExpress.XtraGrid.Views.Grid.GridView).DataRowCount)
                                    ' The subject is read before it is overwritten, so the first
                                    ' pass records the default "Prvá upomienka" and the second
                                    ' pass records the subject typed on the first.
                                    predmety.Add(Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BTextEditPredmet").EditValue)
                                    CrmOknaTesty.Zadaj(f, "BTextEditPredmet", "Upomienka Stavebniny Zvolen")
                                    hotovo = True
                                    Prvok(Of Button)(f, If(znova, "BSimpleButtonZrusit", "BSimpleButtonOdoslat")).PerformClick()
                                End Sub)
                                upomienky.PerformClick()
                                ' The wait ends once the handler has run and no reminder form is
                                ' visible.
                                CrmOknaTesty.Cakaj(Function() If(hotovo AndAlso Not Application.OpenForms.OfType(Of SaldoUpomienkyForm)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                            End Using
                        Next
                    End Sub)
            End Using
            Assert.Equal({"Prvá upomienka", "Upomienka Stavebniny Zvolen"}, predmety)
            ' Sending records an information message naming the customer.
            Assert.Contains("Information: Stavby Hron s.r.o.", hlasenia)
            ' The message count is polled because delivery may finish after the form has closed;
            ' Single then requires exactly one message.
            Assert.NotNull(CrmOknaTesty.Cakaj(Function() If(smtp.Messages.Count > 0, "prijaty", Nothing)))
            Dim sprava = smtp.Messages.Single()
            Assert.Equal({adresa}, sprava.Recipients)
            Assert.Contains("Subject: Upomienka Stavebniny Zvolen", sprava.Data)
            Assert.Contains("Upomienka Stavebniny Zvolen.pdf", sprava.Data)
            ' The merged letter, as attached (the part's base64 after its headers).
            Dim priloha = sprava.Data.Substring(sprava.Data.IndexOf("Upomienka Stavebniny Zvolen.pdf"))
            ' The attachment starts after the blank line that ends its part headers (CRLF CRLF, 4
            ' characters) and runs to the CRLF before the next boundary, then is base64-decoded.
            priloha = priloha.Substring(priloha.IndexOf(vbCrLf & vbCrLf) + 4)
            Dim pdf = Text.Encoding.Default.GetString(Convert.FromBase64String(priloha.Substring(0, priloha.IndexOf(vbCrLf & "--"))))
            Assert.Contains("Upomienka pre Stavby Hron s.r.o.", pdf)
            Assert.Contains("po splatnosti 30 dni", pdf)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim saldo = uow.GetObjectByKey(Of tSaldo)(saldoOid)
                ' Single requires exactly one event, so the cancelled second pass must store none.
                Dim udalost = New XPCollection(Of tUdalostZaznam)(uow).Single()
                Assert.Equal(saldoOid, udalost.DokladOid)
                Assert.Equal(eUdalostZaznamuTyp.UpomienkaPrva, udalost.Typ)
                Assert.Equal(eUdalostZaznamu._Email, udalost.Udalost)
                ' The 24.6 is the invoice total of 20 plus 4.60 VAT.
                Assert.Equal(24.6D, saldo.Predpis)
            End Using
            ' The form offered one row on the first pass and none on the second.
            Assert.Equal({1, 0}, ponuka)
        End Using
    End Sub
End Class
