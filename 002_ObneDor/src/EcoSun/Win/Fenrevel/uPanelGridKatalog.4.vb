' Bulk actions on the catalog grid, run from its bar buttons: VAT rate change, marking catalog
' cards with no movement or invalid ones, eshop description, picture, shared picture, parameter
' groups, and deleting catalogs that have no cards. Most handlers follow one path: records come
' from DajOznacene or a dialog, an optional count check runs when the Belrelin flag is on, the
' records change, a unit of work is committed, and RefreshGrid reloads the rows. Where a handler
' passes its own unit of work to DajOznacene, it commits that same unit of work. Where it passes
' Nothing, it commits the panel's Uow.
Imports DevExpress.Utils.Extensions
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Fenrevel

    Partial Public Class uPanelGridKatalog
        Inherits uPanelGrid

        ''' <summary>
        ''' Builds a list of catalog Oids according to the selection mode chosen in the dialog. It
        ''' then hands the list to PrepoctyOasis.ZmenaSadziebDPH together with the new rate, the old
        ''' percentage, the validity date and the price option.
        ''' </summary>
        Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZmenaDPH.ItemClick
            Using formZmena = New FormZmenaDPH(Me.oAplikaciaWin, Me)
                If formZmena.ShowDialog() = DialogResult.OK Then
                    Dim katy As List(Of Guid) = New List(Of Guid)
                    If formZmena.Vyber = eTypVyberu.VybraneZaznamy Then
                        ' Counts the selected grid rows. Above 10000 the user must confirm, and
                        ' declining returns before anything is collected or changed.
                        Dim lPoc = GridView.GetSelectedRows.Count
                        If lPoc > 10000 AndAlso Not Yn(String.Format("Máte vybraných {0} záznamov - zmena sadzby DPH bude prebiehať pomaly", lPoc),
                                                       "Odporúčame aplikovať zmenu na záznamy označené X, alebo na všetky/filtrované záznamy.",
                                                       "Pokračovať?") Then
                            Return
                        End If
                        ' Walks the selected row handles by index. A row that does not resolve to
                        ' a tKatalog gives Nothing from TryCast and is skipped.
                        Dim na = GridView.SelectedRowsCount - 1
                        For i = 0 To na
                            Dim kat = TryCast(GridView.GetRow(GridView.GetSelectedRows(i)), tKatalog)
                            If kat IsNot Nothing Then
                                ' Keeps a selected catalog only when its own rate percentage
                                ' equals the old one. This path does not look at the cards.
                                If kat.DphSadzba.Percento = formZmena.PovodnaSadzba.Percento Then
                                    katy.Add(kat.Oid)
                                End If
                            End If
                        Next
                    End If

                    ' Matches a catalog whose own rate has the old percentage, or that has any
                    ' tKarta pointing to it (^.[Oid] is the outer catalog) with that percentage.
                    ' Both placeholders receive the same value.
                    Dim predikat = CriteriaOperator.Parse("[DphSadzba.Percento] = ? OR [<tKarta>][[Katalog] = ^.[Oid] AND [DphSadzba.Percento] = ?].Exists()", formZmena.PovodnaSadzba.Percento, formZmena.PovodnaSadzba.Percento)
                    ' VybraneZaznamy has no case here, so the list gathered in the loop above is
                    ' kept. The other modes replace the list.
                    Select Case formZmena.Vyber
                        Case eTypVyberu.VybraneFiltrovanie
                            ' The XPView loads only the Oid column instead of whole objects. Each
                            ' value is parsed back to a Guid.
                            Dim xpv = New XPView(Me.Uow, GetType(tKatalog))
                            xpv.AddProperty("Oid", "Oid")
                            ' X-marked catalogs that match the rate predicate and also the grid's
                            ' current filter.
                            xpv.Criteria = CriteriaOperator.And(CriteriaOperator.Parse("OznacX = 'X'"), predikat, GridView.ActiveFilterCriteria)
                            katy = (From v As ViewRecord In xpv Select Guid.Parse(v("Oid").ToString)).ToList
                        Case eTypVyberu.VyberFiltrovane
                            Dim xpv = New XPView(Me.Uow, GetType(tKatalog))
                            xpv.AddProperty("Oid", "Oid")
                            xpv.Criteria = CriteriaOperator.And(predikat, GridView.ActiveFilterCriteria)
                            katy = (From v As ViewRecord In xpv Select Guid.Parse(v("Oid").ToString)).ToList
                        Case eTypVyberu.VsetkoFiltrovane
                            ' Takes every catalog in Uow whose own rate matches. It applies
                            ' neither the grid filter nor the card subquery.
                            katy = (From kat As tKatalog In Uow.Query(Of tKatalog)().Where(Function(k) k.DphSadzba.Percento = formZmena.PovodnaSadzba.Percento) Select kat.Oid).ToList
                    End Select

                    Dim pr = New PrepoctyOasis(oAplikaciaData)
                    ' The flag and the progress handler are set only for the duration of the
                    ' recalculation and are reset right after it.
                    ADE.IgnorujNastavniaZapornehoStavu = True
                    AddHandler pr.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                    pr.ZmenaSadziebDPH(False, katy, formZmena.NovaSadzba, formZmena.PovodnaSadzba.Percento, formZmena.DatumPlatnosti, formZmena.CharakterCienZmenaDPH, True)
                    RemoveHandler pr.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                    ADE.IgnorujNastavniaZapornehoStavu = False

                    RefreshGrid()
                End If
            End Using
        End Sub

        ''' <summary>
        ''' Marks catalog cards that have no movements. Two layout items are hidden first, and the
        ''' marking runs in a separate unit of work only when the dialog returns OK.
        ''' </summary>
        Private Sub BarButtonItemKartyBezPohybov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKartyBezPohybov.ItemClick
            Using lformKarty = New FormOznacenieNulovychKariet(Uow.AplikaciaData)
                lformKarty.lciAjKatalogKarty.Visibility = LayoutVisibility.Never
                lformKarty.esiAjKarty.Visibility = LayoutVisibility.Never
                lformKarty.ShowDialog()
                If lformKarty.DialogResult = DialogResult.OK Then
                    Using luow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaData)
                        SpolfunOasis.OznacNuloveKatalogoveKarty(luow, "X", 2000, -1, lformKarty.BDateEditDatumPohybu.DateTime, lformKarty.BCheckEditNezaradeneNaSklad.Checked)
                    End Using
                    RefreshGrid()
                End If
            End Using
        End Sub

        Private Sub BarButtonItemOznNeplatneKarty_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOznNeplatneKarty.ItemClick
            Using lformKarty = New FormOznacenieNeplatnychKartiet(Uow.AplikaciaData)
                ' BCheckEditZrusitPriznakyX is hidden, but its Checked state is still passed on
                ' below.
                lformKarty.lciNezaradeneNaSklad.Visibility = LayoutVisibility.Never
                lformKarty.BCheckEditZrusitPriznakyX.Visible = False
                lformKarty.ShowDialog()

                If lformKarty.DialogResult = DialogResult.OK Then
                    Using luow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaData)
                        SpolfunOasis.OznacNeplatneKatalogoveKarty(Me, luow, lformKarty.BCheckEditAjKatalogKarty.Checked, lformKarty.BCheckEditZrusitPriznakyX.Checked)
                    End Using
                    RefreshGrid()
                End If
            End Using
        End Sub

        ''' <summary>
        ''' DajOznacene returning Nothing means the selection was cancelled. An empty list skips the
        ''' description dialog.
        ''' </summary>
        Private Sub OnHromadnaZmenaPopisuClicked(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromadnaZmenaPopisu.ItemClick
            Dim lzoznam = DajOznacene("Hromadná zmena popisu pre eshop", "Zmeniť popis", Nothing, True, False, False, False, eTypVyberu.VybraneZaznamy)

            If lzoznam Is Nothing Then
                Return
            End If

            If lzoznam.Count > 0 Then
                If ADE.SpolocneAppDataEcoSun.Belrelin AndAlso Not Yn($"Počet záznamov: {lzoznam.Count}. Pokračovať?") Then
                    Return
                End If
                Dim LFormZmenaPopisu As New FormZmenaPopisu
                If LFormZmenaPopisu.ShowDialog = DialogResult.OK Then
                    Dim lpopis = LFormZmenaPopisu.Popis
                    Dim lhtml = LFormZmenaPopisu.HTMLPopis
                    ' DajUpravenyPopis returns a pair: Item1 goes to the RTF eshop description and
                    ' Item2 to the HTML note. Uow is committed after each catalog, so every record
                    ' is saved on its own.
                    For Each lkat As tKatalog In lzoznam
                        Dim LPopisy = lkat.DajUpravenyPopis(lpopis, lhtml)
                        lkat.EshopPopisRtf = LPopisy.Item1
                        lkat.PoznamkaHtml = LPopisy.Item2
                        Uow.CommitChanges()
                    Next
                End If
                ' The dialog is disposed only on the non-empty path where it was created.
                LFormZmenaPopisu.Dispose()
            End If
        End Sub

        Private Sub OnHromadnePridanieObrazkuClicked(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromadnePridanieObrazku.ItemClick
            ' A dedicated unit of work is passed to DajOznacene so the returned catalogs belong to
            ' it and can be committed through it below.
            Dim luow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim lzoznam = DajOznacene("Hromadné pridanie obrázku", "Pridať obrázok", luow, True, False, False, False, eTypVyberu.VybraneZaznamy)

            If lzoznam IsNot Nothing Then
                If ADE.SpolocneAppDataEcoSun.Belrelin AndAlso Not Yn($"Počet záznamov: {lzoznam.Count}. Pokračovať?") Then
                    Return
                End If

                Dim lobr = ExtensionsObrazok.DajObrazok(Me.oAplikaciaWin, False)

                ' An empty or Nothing result from DajObrazok means no picture was chosen, and
                ' nothing is changed.
                If Not String.IsNullOrEmpty(lobr) Then
                    ' The picture is attached by catalog number (Cislo). The loop then sets each
                    ' catalog's flags and marks it modified before the single commit on luow.
                    ExtensionsObrazok.PridajObrazok((From k As tKatalog In lzoznam Select k.Cislo), lobr, ADE.SpolocneAppDataEcoSun.Belrelin)
                    For Each lkat As tKatalog In lzoznam
                        lkat.AplikacnaLogikaVypnuta = True
                        lkat.SetModified()
                        lkat.SetLogZmena(True)
                    Next
                    luow.CommitChanges()
                End If

            End If
        End Sub

        Private Sub OnHromadnePridanieSpolocnehoObrazkuClicked(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromadnePridanieSpolocnehoObrazku.ItemClick
            Dim lzoznam = DajOznacene("Hromadné pridanie spoločného obrázku", "Pridať obrázok", Nothing, True, False, False, False, eTypVyberu.VybraneZaznamy)

            If lzoznam IsNot Nothing Then
                If ADE.SpolocneAppDataEcoSun.Belrelin AndAlso Not Yn($"Počet záznamov: {lzoznam.Count}. Pokračovať?") Then
                    Return
                End If

                Dim lobr = ExtensionsObrazok.DajObrazok(oAplikaciaWin, True)

                If Not String.IsNullOrEmpty(lobr) Then
                    ' Every selected catalog gets the same picture string, and Uow is committed
                    ' after each assignment.
                    For Each lkat As tKatalog In lzoznam
                        lkat.SpolocnyObrazok = lobr
                        Uow.CommitChanges()
                    Next
                End If

            End If
        End Sub

        Private Sub BarButtonItemNacitanieKarietzOBRAREL_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNacitanieKarietzOBRAREL.ItemClick
            Using formNac As New NacitanieKarietzOBRAREL(oAplikaciaWin)
                formNac.ShowDialog()
            End Using
        End Sub

        Private Sub BarButtonItemHistoriaCien_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHistoriaCien.ItemClick
            SpolfunOasis.DajHistoriuCien(oAplikaciaData, Me.oAplikaciaWin)
        End Sub

        Private Sub BarButtonItemGTIN_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGTIN.ItemClick
            Using LformZmenaGTIN As New FormZmenaGTIN(Me.oAplikaciaWin, Me)
                LformZmenaGTIN.ShowDialog()
            End Using
        End Sub

        Private Sub BarButtonItemOdstranitKatalogyBezKariet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOdstranitKatalogyBezKariet.ItemClick
            OdstranitKatalogyBezKariet()
        End Sub

        ''' <summary>
        ''' Runs entirely in its own unit of work. Deletions stay pending until
        ''' OdstranitKatalogyBezKarietZaver commits them, and leaving the Using block without that
        ''' call discards them.
        ''' </summary>
        Private Sub OdstranitKatalogyBezKariet()
            Using luow As New UnitOfWorkEcoSun(ADE)
                Dim lnadpis = "Odstránenie katalógov bez kariet"
                Dim lzoznam = DajOznacene(lnadpis & " (následne sa odfiltrujú iba tie bez kariet)", "Potvrdiť", luow, False, True, False, False, eTypVyberu.VybraneZaznamy)
                If lzoznam Is Nothing OrElse Not Yn($"Počet označených záznamov: {lzoznam.Count}. Pokračovať?") Then
                    Return
                End If

                Cursor.Current = Cursors.WaitCursor
                ' The query is deferred: the card filter is evaluated when Count or the indexer is
                ' used, not at this line.
                Dim lkatalogy = (From kat As tKatalog In lzoznam Where kat.SkladoveKarty Is Nothing OrElse kat.SkladoveKarty.Count = 0)
                Cursor.Current = Cursors.Default

                ' Stops if the user declines or no catalog lacks cards.
                If Not Yn($"Katalógov bez kariet na odstránenie: {lkatalogy.Count}. Pokračovať?") OrElse lkatalogy.Count = 0 Then
                    Return
                End If

                Dim lSpravaRiadky = New List(Of String)
                Dim lpocet = lkatalogy.Count
                AplikaciaWin.ProgressBarInit(lnadpis, lpocet)

                ' Walks from the last item to the first while the progress position rises. With
                ' lpocet = 3, i = 2 shows 1, i = 1 shows 2 and i = 0 shows 3. A True result from
                ' ProgressBarUpdate is handled as a cancel request.
                For i = lkatalogy.Count - 1 To 0 Step -1
                    Dim lkat = lkatalogy(i)
                    If AplikaciaWin.ProgressBarUpdate($"{lkat.CisloNazov}", lpocet - i) Then
                        AplikaciaWin.ProgressBarClose()
                        ' Yes leaves without committing, so the pending deletions are dropped with
                        ' luow. No reopens the progress bar and commits what was deleted so far.
                        If Yn("Vrátiť doteraz odstránené naspäť?") Then
                            Exit Sub
                        Else
                            AplikaciaWin.ProgressBarInit(lnadpis, lpocet)
                            OdstranitKatalogyBezKarietZaver(luow, lpocet, lSpravaRiadky, lnadpis)
                            Return
                        End If
                    End If
                    ' Only catalogs that pass PovolenyDelete are deleted. The rest are reported
                    ' with the texts of the violated KontrolaDelete rules.
                    If lkat.PovolenyDelete Then
                        lSpravaRiadky.Add($"Odstránená: {lkat.CisloNazov}{vbNewLine}")
                        lkat.Delete()
                    Else
                        lSpravaRiadky.Add($"Neodstránená: {lkat.CisloNazov} - {lkat.VratPorusenePravidlaTexty(eDruhPravidla.KontrolaDelete)}")
                    End If
                Next

                OdstranitKatalogyBezKarietZaver(luow, lpocet, lSpravaRiadky, lnadpis)
            End Using
        End Sub

        ''' <summary>
        ''' Commits the deletions, reloads the grid, and then shows one report. Sorting the lines
        ''' groups them by their leading "Neodstránená"/"Odstránená" word before they are joined.
        ''' </summary>
        Private Sub OdstranitKatalogyBezKarietZaver(luow As UnitOfWorkEcoSun, pocet As Integer, spravaRiadky As List(Of String), lnadpis As String)
            AplikaciaWin.ProgressBarUpdate("Finalizujem odstraňovanie...", pocet)

            luow.CommitChanges()
            RefreshGrid()

            AplikaciaWin.ProgressBarUpdate("Vytváram správu o priebehu...", pocet)
            spravaRiadky.Sort()
            Dim lsprava = ""
            For Each lriadok In spravaRiadky
                lsprava += lriadok
            Next
            AplikaciaWin.ProgressBarClose()

            Info.ZobrazitText(lnadpis, lsprava, True, True)
        End Sub

        Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
            ' The group dialog's unit of work is handed to DajOznacene, so the catalogs and the
            ' added parameters share it, and it is the one committed.
            Dim formVyber As New GridParameterSkupina(oAplikaciaWin)

            Dim lzoznam = DajOznacene("Hromadné pridanie parametrov zo skupiny", "Pridať skupinu", formVyber.uow, True, False, False, False, eTypVyberu.VybraneZaznamy)

            If lzoznam IsNot Nothing Then
                If ADE.SpolocneAppDataEcoSun.Belrelin AndAlso Not Yn($"Počet záznamov: {lzoznam.Count}. Pokračovať?") Then
                    Return
                End If

                Select Case formVyber.ShowDialog
                    Case DialogResult.OK
                        Dim pridavane = VratVybraneSkupiny(formVyber)

                        ' The null-conditional gives Nothing when no list came back, and the If
                        ' treats that as false, so nothing is added.
                        If pridavane?.Count > 0 Then
                            lzoznam.Cast(Of tKatalog).ForEach(Sub(kat) PridatParametre(kat, pridavane))

                            formVyber.uow.CommitChanges()

                            RefreshGrid()

                        End If
                    Case DialogResult.Cancel
                        Exit Sub
                End Select

                formVyber.Dispose()
            End If
        End Sub

        ''' <summary>
        ''' Returns the parameter items of all chosen groups. Multi-select mode casts each entry of
        ''' VybranyObjectMulti to tParameterSkupina, and single mode takes VybranyObject.
        ''' </summary>
        Private Function VratVybraneSkupiny(formVyber As GridParameterSkupina) As List(Of tParameterPolozka)
            Dim vybrset As List(Of tParameterSkupina) = New List(Of tParameterSkupina)
            If formVyber.UPanelGridParameterSkupina.JeMultiVyber Then
                If formVyber.UPanelGridParameterSkupina?.VybranyObjectMulti IsNot Nothing AndAlso formVyber.UPanelGridParameterSkupina?.VybranyObjectMulti.Count > 0 Then
                    vybrset = (From x In formVyber.UPanelGridParameterSkupina.VybranyObjectMulti Let x1 = CType(x, tParameterSkupina) Select x1).ToList
                End If
            Else
                vybrset.Add(formVyber.UPanelGridParameterSkupina.VybranyObject)
            End If

            ' SelectMany flattens each group's Parametre without removing duplicates, so an item
            ' belonging to two chosen groups appears twice.
            Return vybrset?.SelectMany(Function(p) p.Parametre).ToList
        End Function

    End Class

End Namespace
