' Grid-panel toolbar actions and drag handling for case records (tPripad). The actions are bulk
' activity logging for selected cases, a check of finished cases with non-zero stock on loan
' warehouses, bridge and template-based mail/SMS calls, and bulk creation of customer-zone logins.
' Handlers that change data open their own UnitOfWorkEcoSun and commit it themselves. DragEnter
' records the accepted drop kind in AktualnyDrop so that DragDrop can open the link editor.
Imports System.IO
Imports System.Net
Imports System.Windows.Documents
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.Data.Browsing
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraScheduler
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Help
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.uPanelGridCSV
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.My.Resources
Imports ObneDor.EcoSun.Win.uPanelGridProjekt

Partial Public Class uPanelGridProjekt
    Inherits uPanelGridProjektUloha

    Private Sub BarButtonItemHromadnaAktivita_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromadnaAktivita.ItemClick

        ' The temporary unit of work is handed to the selection dialog and the editor (UseMyUow),
        ' so the selected cases and the new activities are tracked and committed together.
        Dim UowTemp As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)  'new UnitOfWork
        Dim pi = My.Resources.Resources.Pro_uPanelGridOrganizacia_Vybrat
        Dim colNew = DajOznacene("Výber nosičov pre hromadnú aktivitu", pi, UowTemp, False, False, False, False)
        ' Nothing means the selection dialog was cancelled, and an empty list means nothing was
        ' marked; in both cases the handler leaves without refreshing.
        If colNew Is Nothing Then Return
        If colNew.Count = 0 Then Return
        Dim EditP = New Fw.Win.EditDetailParametre With {
            .EditObjectType = GetType(tUloha),
            .Commit = True,
            .AplikaciaWin = oAplikaciaWin,
            .Uow = UowTemp,
            .UseMyUow = True,
            .ParentObject = colNew(0)
        }
        Dim gUlohaN = New EditUlohaN(EditP)
        ' Preset as a finished activity rather than a task, with no deadline and no responsible
        ' person; LenAktivita switches the editor to activity-only input.
        gUlohaN.EditUloha.Dokoncene = True
        gUlohaN.EditUloha.Uloha = False
        gUlohaN.EditUloha.Termin = Nothing
        gUlohaN.EditUloha.Zodpovedny = Nothing
        gUlohaN.LenAktivita = True
        ' Keeps the dialog's own object so that the first selected case reuses it.
        Dim Uloha = gUlohaN.EditUloha
        If gUlohaN.ShowDialogSun(ParentForm) = System.Windows.Forms.DialogResult.OK Then
            For Each Pripad As tPripad In colNew.Cast(Of tPripad)()
                ' Each case takes the state of the case the edited activity points at, or Nothing
                ' when that is null.
                Pripad.Stav = gUlohaN.EditUloha.Pripad?.Stav
                ' From the second case on, Uloha is Nothing, so a copy of the edited activity is
                ' made for that case.
                If Uloha Is Nothing Then Uloha = gUlohaN.EditUloha.Kopia
                Uloha.Pripad = Pripad
                ' Commits after each case, so every case gets its own activity row and earlier
                ' cases stay saved if a later commit fails.
                UowTemp.CommitChanges()
                Uloha = Nothing
            Next
        End If
        RefreshGrid()

    End Sub
    Private Sub OnGridControlDragEnter(sender As Object, e As DragEventArgs) Handles GridControl.DragEnter
        Dim effect As DragDropEffects = DragDropEffects.None
        Dim dt As DropType = Fw.Win.DropType.None
        ' Only drags that carry the "RenPrivateMessages" format are accepted, as a copy; all other
        ' drags get no effect.
        If e.Data.GetDataPresent("RenPrivateMessages") Then
            effect = DragDropEffects.Copy
            dt = Fw.Win.DropType.Dopyt
        End If

        e.Effect = effect
        ' OnGridControlDragDrop reads AktualnyDrop indirectly through the editor, so it has to be
        ' set here first.
        AktualnyDrop = dt
    End Sub

    Private Sub OnGridControlDragDrop(sender As Object, e As DragEventArgs) Handles GridControl.DragDrop

        ' Opens the edit form in Link mode for the dropped data, then clears the drop kind so that
        ' a later edit is not treated as a drop.
        EditacnyFormularSpust(EditMod.Link, 0)
        AktualnyDrop = DropType.None

    End Sub
    Private Sub BarButtonItemKontrolaUzavZapoziciek_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKontrolaUzavZapoziciek.ItemClick
        Dim coll As XPCollectionSun
        Using uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaData)
            coll = New XPCollectionSun(uow, GetType(tKartaStavPripad), False)

            ' Selects rows whose case is finished or has a closing date, whose state is non-zero,
            ' and whose card belongs to a loan warehouse (Zapozickovy).
            coll.AddRange((From k In uow.Query(Of tKartaStavPripad)()
                           Where (k.Pripad.Dokoncene Or k.Pripad.DatumUzavretia <> Date.MinValue) _
                                And k.Stav <> 0 _
                                And k.Karta.Sklad.Zapozickovy
                           Select k).ToList)

            Dim GridKartaStavPripad = New GridKartaStavPripad(oAplikaciaWin, coll)
            ' The postfix separates this grid's saved layout from other uses of
            ' GridKartaStavPripad.
            GridKartaStavPripad.UPanelGridHS.DC_Postfix = "Zapozicka"
            CType(GridKartaStavPripad, XtraForm).Text = My.Resources.Resources.Pro_uPanelGridProjekt_DokonceneZakazkySNevyrovnanymStavom
            ' The dialog is modal, so the unit of work stays alive while the grid is shown and is
            ' disposed when the Using block exits after the Return.
            GridKartaStavPripad.ShowDialogSun(Me)
            Return
        End Using
    End Sub
    Private Sub BarButtonItemZmenaDatumovNaType202_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZmenaDatumovNaType202.ItemClick
        Dim params As New Fw.Win.MostikParams With {
            .VolaciObjekt = Uow
        }
        ' Runs option 30 of the Fenrevel bridge, passing this panel's Uow as the calling object.
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, 30, params)
    End Sub

    Private Sub BarButtonItemodoslatEmail_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMailSablona.ItemClick
        ' Without a current case that has an organization, there is no recipient context, so
        ' nothing happens.
        If EditPripad?.Organizacia Is Nothing Then Return
        Dim vw As New GenerovanieMailSablonaWin(CType(oAplikaciaWin, AplikaciaWinEcoSun))
        vw.VyberSablonaGenerujPosli(Me, EditPripad)
    End Sub
    Private Sub btnOdoslatSmsPomocouSablony_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOdoslatSmsPomocouSablony.ItemClick
        OdoslatSMS(AWE, EditPripad.Uow, FindForm, Me, btnOdoslatSmsPomocouPredvolenejSablony, EditPripad, False)
    End Sub

    ''' <summary>
    ''' This handler differs from the previous one only in the final True argument passed to
    ''' OdoslatSMS.
    ''' </summary>
    Private Sub btnOdoslatSmsPomocouPredvolenejSablony_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOdoslatSmsPomocouPredvolenejSablony.ItemClick
        OdoslatSMS(AWE, EditPripad.Uow, FindForm, Me, btnOdoslatSmsPomocouPredvolenejSablony, EditPripad, True)
    End Sub

    Private Sub btnExternyPristup_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExternyPristupSunZona.ItemClick

        ' Exits without a message when the ObneDorDat flag is off or the user has no access to
        ' WebIdentifikacia.
        If oAplikaciaData.SpolocneAppData.ObneDorDat = False OrElse oAplikaciaData.AktualnyUzivatel.Pristup("WebIdentifikacia") = ePristup.Ziadny Then Return

        Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim zoz = DajOznacene("Vytvorenie prístupu do zákazníckej zóny", "Potvrdiť", uow, False, True, False, True)
            If zoz Is Nothing OrElse zoz.Count = 0 Then Return

            Dim zoznamPripadov = zoz.Cast(Of tPripad).ToList()
            Dim odoslatMaily = Info.Yn("Po vygenerovaní odoslať email?")

            Dim organizacie = zoznamPripadov.Where(Function(p) p.Organizacia IsNot Nothing). _
                                     Select(Function(p) p.Organizacia).Distinct().ToList()
            Dim prazdne = zoznamPripadov.AsEnumerable().Count(Function(p) p.Organizacia Is Nothing)
            ' The integer count is used as a Boolean here, so any non-zero count shows the notice.
            If prazdne Then Info.Oznam($"{prazdne} prípadov nemá organizáciu. Boli preskočené")

            ' opätovné generovanie loginu a hesla nie je odporúčané...
            Dim existujuPrihlasenia = organizacie.Where(Function(o) o.WebMeno.IsNotEmpty OrElse o.WebHeslo.IsNotEmpty).Count
            ' If the user declines regeneration, only organizations whose WebMeno and WebHeslo are
            ' both empty keep going.
            If existujuPrihlasenia Then
                If Info.Yn($"{existujuPrihlasenia} organizácií už má vytvorené meno alebo heslo. Vygenerovať im nové údaje?") Then
                Else
                    organizacie = organizacie.Where(Function(o) o.WebMeno.IsEmpty AndAlso o.WebHeslo.IsEmpty).ToList
                End If
            End If

            Dim odoslanePristupy =
            New List(Of (NazovFirmy As String, Mail As String, Login As String, Heslo As String))()
            ' generátor bezpečný na kryptografický kľúč (CSPRNG)
            ' komplikované, stačí aj Random()

            Using crypto = Global.System.Security.Cryptography.RandomNumberGenerator.Create()
                ' Byte(10) allocates 11 bytes: the last 6 form the password and the first 5 can
                ' form a fallback login.
                Dim b = New Byte(10) {}
                Dim iCount = organizacie.Count
                Dim iCur = 0
                AplikaciaWin.ProgressBarInit("Generovanie prístupov...", iCount)
                For Each o In organizacie
                    iCur += 1
                    AplikaciaWin.ProgressBarUpdate($"{iCount}/{iCur} - {o.Nazov}", iCur)

                    ' The login defaults to the trimmed ICO, cut to the database length of
                    ' WebMeno; for example, with a limit of 8, a 10-character ICO keeps its first
                    ' 8 characters.
                    Dim meno = o.ICO?.Trim()
                    Dim maxDlzkaMena = oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "WebMeno", False)
                    If meno.IsNotEmpty AndAlso meno.Length > maxDlzkaMena Then
                        meno = meno.Substring(0, maxDlzkaMena)
                    End If

                    ' The alphabet has 32 characters (no I, O, 0 or 1), so masking a byte with
                    ' &H1F always gives a valid index; for example, byte 199 And 31 = 7 selects
                    ' "H".
                    Const vsetkyZnaky = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"
                    Dim heslo As String
                    Do
                        crypto.GetBytes(b)
                        ' The loop repeats until the new password differs from the stored one,
                        ' ignoring case.
                        heslo = New String(b.Skip(5).Select(Function(x) vsetkyZnaky(x And &H1F)).ToArray())
                    Loop While String.Equals(heslo, o.WebHeslo, StringComparison.OrdinalIgnoreCase)

                    If meno.IsEmpty Then
                        ' Organizations without an ICO get a 5-character login made from the same
                        ' random bytes.
                        meno = New String(b.Take(5).Select(Function(x) vsetkyZnaky(x And &H1F)).ToArray())
                    End If

                    ' Aktualizácia prihlasovacích údajov
                    o.WebMeno = meno
                    o.WebHeslo = heslo

                    ' získanie e-mailu firmy
                    Dim firemnyMail = o.Mail?.Cislo
                    ' Falls back to the first of the organization's mail numbers when the primary
                    ' mail is empty; the result may still be Nothing.
                    If firemnyMail.IsEmpty AndAlso o.Maily?.Count > 0 Then
                        firemnyMail = o.Maily.Cast(Of tKomunikacneCislo).Select(Function(x) x.Cislo).FirstOrDefault()
                    End If

                    odoslanePristupy.Add((o.Nazov, firemnyMail, meno, heslo))
                Next
                AplikaciaWin.ProgressBarClose()

            End Using

            ' Credentials are committed before any mail is sent, so a later send failure does not
            ' undo them.
            If odoslanePristupy.Count > 0 Then
                AplikaciaWin.ProgressBarInitAndShowSavingText()
                uow.CommitChanges()
                AplikaciaWin.ProgressBarClose()
            End If

            If Not odoslatMaily Then Exit Sub

            ' --- Hromadné odosielanie údajov pripravených organizáciám ---
            Dim predmetMailu As String = "Prístup do zákazníckej zóny"

            Dim chyby = New List(Of String)
            Dim idCount = odoslanePristupy.Count
            Dim idCur = 0
            AplikaciaWin.ProgressBarInit("Odosielanie prístupov...", idCount)
            For Each j In odoslanePristupy
                idCur += 1
                AplikaciaWin.ProgressBarUpdate($"{idCount}/{idCur} - {j.NazovFirmy}", idCur)
                ' A failed send is logged and recorded, and the loop continues with the remaining
                ' organizations.
                Try
                    Dim telo = VytvorTeloMailuPristupu(j.NazovFirmy, j.Login, j.Heslo)
                    MailyEcoSun.Posli(j.Mail, "", "", predmetMailu, telo,
                                eMailyFormatTela.Html, eMailySposobOdoslania.NewInstancia)

                Catch ex As Exception
                    Fw.Data.GlobalDataError.WriteErrorLog(ex, uow.AplikaciaDataEcoSun)
                    chyby.Add($"{j.NazovFirmy} - {ex.Message}")
                End Try
            Next

            AplikaciaWin.ProgressBarClose()

            If chyby.Count > 0 Then
                ' All failures are reported together at the end, one line per organization.
                Info.ZobrazitText("Nastala chyba pri odosielaní e-mailov. Detail chýb je v logoch.",
                                  String.Join(vbCrLf, chyby), True, True)
            End If

        End Using

    End Sub

    Private Shared Function VytvorTeloMailuPristupu(pOrgNazov As String, pMeno As String, pHeslo As String) As String
        ' The three values are HTML-encoded before they are interpolated, so characters such as <
        ' or & in a company name cannot break the markup.
        Dim org = WebUtility.HtmlEncode(pOrgNazov)
        Dim meno = WebUtility.HtmlEncode(pMeno)
        Dim heslo = WebUtility.HtmlEncode(pHeslo)

        Return "<html lang=""sk"">" &
        "<head><meta charset=""utf-8""></head>" &
        "<body style=""font-family:Calibri,Arial,sans-serif;font-size:11pt;"">" &
        "<p>Dobrý deň,</p>" &
        "<p>ďakujeme, že ste si spoločnosť Vzorová firma vybrali ako svojho digitálneho poštára.</p>" &
        "<p>Posielame Vám prihlasovacie údaje do zákazníckej zóny EcoSun:</p>" &
        "<p>Zákaznícka zóna: <a href=""https://www.zona.example/"">www.zona.example</a></p>" &
        $"<p>Organizácia: {org}<br>Meno: {meno}<br>Heslo: {heslo}</p>" &
        "<p>V priebehu decembra si po prihlásení do zákazníckej zóny budete môcť v našom e-shope zakúpiť balík eFaktúry potrebný na využívanie služby digitálneho poštára. " &
        "Zároveň v sekcii eFaktúra nájdete všetky potrebné informácie k eFaktúre.</p>" &
        "<p>V prípade akýchkoľvek otázok nás neváhajte kontaktovať.</p>" &
        "<p>Ďakujeme a prajeme pekný deň.</p>" &
        "<p>S pozdravom</p>" &
        "<p>telefón&nbsp; 000-000-00 00<br>e-mail&nbsp; <a href=""mailto:info@firma.example"">info@firma.example</a><br>web&nbsp; <a href=""https://www.firma.example/"">www.firma.example</a></p>" &
        "<p><strong>Vzorová firma</strong><br>Vzorová ulica 1<br>000 00 Mesto</p>" &
        "<p><img src=""https://www.firma.example/logo.png"" width=""102"" height=""16"" alt=""Logo"" style=""display:block;border:0;""></p>" &
        "</body></html>"
    End Function

End Class
