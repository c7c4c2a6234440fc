' Generates receiving documents from purchase orders chosen on the grid, moves orders into the
' next accounting year, and forwards approval actions to WfsHelper. VytvoritPrijemExterny gathers
' orders, then calls VytvorPE once per order, passing the same log string, price warning builder
' and panel by reference so every order adds to one report and reuses one print panel.
' PrevodDoNasledujucehoRoku clones the chosen orders in its own unit of work and commits them once
' after the loop. Option Compare Text makes string comparisons here case-insensitive, so a
' Vybavena value of "v" counts the same as "V".
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Map.Kml.Model
Imports DevExpress.Utils
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Alerter
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class uPanelGridOVPFD
        Inherits uPanelGrid

        ''' <summary>
        ''' Only the lLenDL branch of VytvorPE creates a document, so with lLenDL False each order
        ''' gets only the year check and the "already done" log entry.
        ''' </summary>
        Public Shared Sub VytvoritPrijemExterny(ByVal lLenDL As Boolean, ByVal upanel As uPanelGrid)
            If upanel.oAplikaciaData.AktualnyUzivatel.PristupAgendyNovy("OasisFaDlPE") = eOpravnenieAgendaUzivatelPZ.Pridanie Then
                Info.Zakaz("Nemáte oprávnenie na vytváranie dokladov FD/DL!")
                Exit Sub
            End If

            ' The dialog sets the selection mode read below, and Cancel leaves before any order is
            ' touched.
            Dim dlg As New FormVyberZGridu(upanel.oAplikaciaWin, upanel.FindForm, "Generovanie dokladov z objednávok", "Generovať", False, False, False, False, eTypVyberu.Focused)
            If dlg.ShowDialogSun(upanel) = DialogResult.Cancel Then Exit Sub
            Dim lCenySklCiselnik As Boolean = False
            ' The choice about prices is offered only when Tallafen is set; otherwise the order
            ' prices are kept.
            If upanel.oAplikaciaData.SpolocneAppData.Tallafen Then
                ' The answer reaches VytvorPE as CenyPodlaKariet and makes it reprice each created
                ' document from the stock cards.
                If Info.Yn("Aktualizovať ceny podľa skladových kariet <áno> ", "ponechať ceny z objednávky <nie>") Then lCenySklCiselnik = True
            End If

            ' This starts as the grid selection count and is replaced by the flagged count when
            ' the X mode is chosen.
            Dim lCount As Integer = upanel.GridView.GetSelectedRows().Length
            Dim Objednavky As XPCollectionSun(Of tDokladOVPFD) = Nothing
            Dim s As String = ""
            Dim Objednavka As tDokladOVPFD = Nothing
            ' Mode 1 reads every order in the unit of work whose OznacX is "X", not only the rows
            ' visible in the grid.
            If CInt(dlg.BLookUpEditTypVyberu.EditValue) = 1 Then
                Objednavky = New XPCollectionSun(Of tDokladOVPFD)(upanel.Uow, CriteriaOperator.Parse("OznacX=?", "X"))
                If Objednavky.Count > 0 Then
                    lCount = Objednavky.Count
                    ' A single order is kept here so a message naming its order number can be
                    ' built below.
                    If Objednavky.Count = 1 Then
                        Objednavka = Objednavky(0)
                    End If
                Else
                    Info.Vystraha("Žiadne objednávky nie sú označené X!")
                    Exit Sub
                End If
            Else
                If lCount = 0 Then
                    ' With nothing selected, the focused row is selected so the loop can read it
                    ' as GetSelectedRows()(0).
                    upanel.GridView.SelectRow(upanel.GridView.FocusedRowHandle)
                    Objednavka = DirectCast(upanel.GridView.GetRow(upanel.GridView.GetSelectedRows()(0)), tDokladOVPFD)
                    lCount = 1
                End If
            End If
            If Not Objednavka Is Nothing Then
                If lLenDL Then s = String.Format("Vytvoriť dodací list z objednávky {0}?", Objednavka.CisloOBJ)
            End If

            If lCount > 0 Then
                ' The builder starts with a fixed header, and VytvorPE calls may append to it, so
                ' its length after the loop shows whether anything was added.
                Dim VystrahaPriZmeneCien As New Text.StringBuilder
                Const Vystr As String = "Pozor! Na týchto DL je potrebné zmeniť predajnú cenu:"
                VystrahaPriZmeneCien.Append(Vystr)
                If Not Objednavky Is Nothing AndAlso Objednavky.Count > 0 OrElse lCount > 1 Then
                    If lLenDL Then
                        If Not Objednavky Is Nothing Then
                            s = String.Format("Vytvoriť dodacie listy z {0} objednávok označených X?", lCount)

                        Else
                            s = String.Format("Vytvoriť dodacie listy z {0} označených objednávok?", lCount)
                        End If
                    End If
                End If
                Dim nastalaChyba As Boolean = True
                upanel.Cursor = Cursors.WaitCursor
                Dim Velog As String = ""
                Dim PPgrid As uPanelGridPe = Nothing
                ' Orders are taken either from the flagged collection or from the selected row
                ' handles, in the same index order.
                For Poradie As Integer = 0 To lCount - 1
                    If Not Objednavky Is Nothing Then
                        Objednavka = Objednavky(Poradie)
                    Else
                        Objednavka = DirectCast(upanel.GridView.GetRow(upanel.GridView.GetSelectedRows()(Poradie)), tDokladOVPFD)
                    End If
                    If Not Objednavka Is Nothing Then
                        ' The order is reloaded before VytvorPE reads its state and items.
                        Call Objednavka.DeepReload(False)
                        upanel.Cursor = Cursors.WaitCursor
                        ' PPgrid is passed by reference, so it is created with the first printed
                        ' document and reused for the rest.
                        VytvorPE(lLenDL, Velog, Objednavka, PPgrid, upanel.oAplikaciaWin, upanel.ParentForm, lCenySklCiselnik, VystrahaPriZmeneCien)
                        ' When Pelmevex is on, each processed order gets zmenStavObjPelmevex(True)
                        ' after generation.
                        If CType(Objednavka.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.Pelmevex = True Then
                            Objednavka.zmenStavObjPelmevex(True)
                        End If
                    End If
                Next

                ' The warning is shown only if text was added after the header, and the last
                ' character of the text is removed first.
                If Vystr.Length < VystrahaPriZmeneCien.Length Then
                    VystrahaPriZmeneCien.Remove(VystrahaPriZmeneCien.Length - 1, 1)
                    Info.Vystraha(VystrahaPriZmeneCien.ToString)
                End If

                ' The panel built inside VytvorPE is released only after all orders are done.
                If Not PPgrid Is Nothing Then PPgrid.Dispose()
                If lLenDL Then
                    Velog &= String.Format("{0}Vygenerované dodacie listy boli označené symbolom 'O'.", Chr(13) & Chr(10))
                End If
                ' In Vyber mode the grid is not refreshed.
                If upanel.Rezim <> ePanelRezim.Vyber Then upanel.RefreshGrid()
                upanel.Cursor = Cursors.Default
                Dim info1 As New AlertInfo("Generovanie dokladov", Velog)
                Dim main As frmMDIEcoSunMain = CType(AplikaciaWin.MainForm, frmMDIEcoSunMain)
                ' The current alert settings are returned and put back after Show, so this alert's
                ' changed settings do not stay on the shared control.
                Dim nastaveniaAlertu = SpolFunES.ZmenNastavenieAlert(main.AlertControl1, New Tuple(Of Boolean, Boolean)(False, False))
                main.AlertControl1.Show(CType(AplikaciaWin.MainForm, Form), info1)
                SpolFunES.ZmenNastavenieAlert(main.AlertControl1, nastaveniaAlertu)
            End If
        End Sub

        ''' <summary>
        ''' Builds one document from an order and returns nothing; it reports only by appending to
        ''' velog and the warning builder, and it creates lupanel the first time a document needs
        ''' printing.
        ''' </summary>
        Public Shared Sub VytvorPE(lLenDL As Boolean, ByRef velog As String, Objednavka As tDokladOVPFD, ByRef lupanel As uPanelGridPe, oAplikaciaWin As AplikaciaWin, ParentForm As Form, CenyPodlaKariet As Boolean, vystrahaPriZmeneCien As Text.StringBuilder)
            Dim Doklad As tDokladFS = Nothing
            ' Orders marked "V" are logged as already done and produce no document.
            If Objednavka.Vybavena <> "V" Then
                ' When the helper refuses the order, the method returns without adding a log line.
                If Not SpolFunES.NedovolitVytvoritDokladZObjVStaromRokuBezPreddavku(DirectCast(Objednavka, tDokladOPF)) Then Exit Sub
                If lLenDL Then
                    If Objednavka.Typ.ZakazGenerovatDL Then
                        velog &= String.Format("Z objednávky {0} nebol vygenerovaný dodací list. Typ dokladu {1} má zakázané generovať dodací list.{2}",
                                                   Objednavka.CisloOBJ, Objednavka.Typ.Kod, Chr(13) & Chr(10))
                    Else
                        ' Internal orders become a transfer; other orders go through the order's
                        ' VytvorPE, which receives the price warning builder.
                        If Objednavka.Typ.JeInternaObj Then
                            Doklad = Objednavka.VytvorPrevod()
                        Else
                            Doklad = Objednavka.VytvorPE(True, vystrahaPriZmeneCien, False)
                        End If

                    End If
                End If
            Else
                velog &= String.Format("Z objednávky {0} nebol vygenerovaný doklad, lebo je už vybavená.{1}", Objednavka.CisloOBJ, Chr(13) & Chr(10))
            End If
            ' Every later step runs only when a document was created, and a type with
            ' ZakazGenerovatDL never reaches here.
            If Not Doklad Is Nothing Then
                SpolFunES.VystrahaObjednavkaADokladMajuRozdielneSadzbyDph2024(Doklad, Objednavka)

                ' Repricing turns VsetkySklady on only for AktualizujCenyPoloziek and then puts
                ' back the saved value before recalculating and committing the document's unit of
                ' work.
                If CenyPodlaKariet Then
                    Dim CNK As New CenyNaKarte(False)
                    Doklad.CenyNaKarte = CNK
                    Doklad.NastavCenyNaKarte()
                    Dim lVsetkySklady As Boolean = Doklad.CenyNaKarte.VsetkySklady
                    Doklad.CenyNaKarte.VsetkySklady = True
                    Doklad.AktualizujCenyPoloziek(Nothing, Nothing)
                    Doklad.CenyNaKarte.VsetkySklady = lVsetkySklady
                    ' NepustajSumcen is cleared before Prepocet recalculates the document.
                    Doklad.NepustajSumcen = False
                    Doklad.Prepocet()
                    Doklad.Uow.CommitChanges()
                End If

                ' Mail templates for the approved state are processed for each created document.
                tSablonaMail.SpracujDokladSablonaMail(Doklad, tSablonaMail.eKedySpracovanie.Schvalen, Nothing, "", "")
                If lLenDL Then
                    ' Documents of type tDokladPI are logged as VI, all others as DL.
                    If TypeOf Doklad Is tDokladPI Then
                        velog &= String.Format("Z objednávky {0} bol vygenerovaný VI {1} {2}{3}",
                                               Objednavka.CisloOBJ, Doklad.Cislo, Doklad.Organizacia.Nazov, Chr(13) & Chr(10))
                    Else
                        velog &= String.Format("Z objednávky {0} bol vygenerovaný DL {1} {2}{3}",
                                                   Objednavka.CisloOBJ, Doklad.Cislo, Doklad.Organizacia.Nazov, Chr(13) & Chr(10))
                    End If
                End If
                ' The panel takes the unit of work of the first order that reaches this point, and
                ' later orders reuse it.
                If lupanel Is Nothing Then
                    lupanel = New uPanelGridPe
                    With lupanel
                        .oAplikaciaWin = oAplikaciaWin
                        .Uow = Objednavka.Uow
                        .PomObjectType = GetType(tDokladPE)
                    End With
                End If
                If lLenDL Then
                    ' Only tDokladPE documents are printed, so a transfer is printed only if it is
                    ' of that type.
                    If TypeOf Doklad Is tDokladPE Then SpolFunES.VytlacDokladPE(2, eTlacCezKlaves.Bez, lupanel, Doklad, Nothing)
                End If
            End If
        End Sub

        Private Sub BarButtonItemPrevodDoNasledujucehoRoku_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrevodDoNasledujucehoRoku.ItemClick
            PrevodDoNasledujucehoRoku()
        End Sub

        ''' <summary>
        ''' For a calendar year the target is looked up by name as the start year plus one, so a
        ''' start year of N finds the year named N+1. Other year setups ask ROTDict for the next
        ''' year.
        ''' </summary>
        Private Sub PrevodDoNasledujucehoRoku()
            Dim np As tUctovnyRok
            Dim NeskorsiR As AppRok
            If EditDoklad.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                Dim RokCislo As Integer = EditDoklad.AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.Year + 1
                np = Uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse("Nazov = ?", RokCislo))
            Else
                NeskorsiR = EditDoklad.AplikaciaDataEcoSun.ROTDict.NasledujuciRok(EditDoklad.AplikaciaDataEcoSun.ROT.AppRok)
                If NeskorsiR Is Nothing Then
                    Info.Vystraha("Nasledujúci rok ešte nebol otvorený")
                    Exit Sub
                End If
                np = Uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse("Nazov = ?", NeskorsiR.Rok))
            End If
            ' Both lookups can fail, and either way the user is warned before any selection dialog
            ' opens.
            If np Is Nothing Then
                Info.Vystraha("Nasledujúci rok ešte nebol otvorený")
                Exit Sub
            End If
            Dim dlg As New FormVyberZGridu(oAplikaciaWin, ParentForm, "Výber dokladov", "Potvrdiť", False, False, True, False, eTypVyberu.Focused)
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Cursor = Cursors.WaitCursor
                Dim lVelog = New String() {}
                ' Clones are made in a separate unit of work, and CommitChanges after the loop
                ' saves all of them together, including after a cancel.
                Using lUow = New UnitOfWorkEcoSun(oAplikaciaData)
                    Dim typVyberu = CType(CInt(dlg.BLookUpEditTypVyberu.EditValue), eTypVyberu)

                    Dim dojk As IQueryable(Of tDokladOPF)
                    If typVyberu = eTypVyberu.Focused Then
                        ' Only Oids are taken from the grid, and the orders are queried again by
                        ' Oid so they belong to lUow rather than to the panel's unit of work.
                        Dim lOidy = (From row In GetSelectedOrFocusedRows() Select DirectCast(GridView.GetRow(row), tDokladOPF).Oid).Distinct()
                        dojk = From d In lUow.Query(Of tDokladOPF) Where lOidy.Contains(d.Oid)
                    ElseIf typVyberu = eTypVyberu.Oznacene Then
                        dojk = From d In lUow.Query(Of tDokladOPF) Where d.OznacX <> String.Empty OrElse d.OznacX IsNot Nothing
                    Else
                        ' Any mode other than Focused and Oznacene takes every tDokladOPF in the
                        ' query.
                        dojk = From d In lUow.Query(Of tDokladOPF)()
                    End If
                    Dim velkost = dojk.Count
                    Dim poradie = 0
                    Dim Header As String = String.Empty
                    AplikaciaWin.AktualizujProgress("Prevod dokladov", String.Empty, velkost.ToString(), -1, True, False)
                    For Each d In dojk
                        poradie += 1
                        Header = String.Format("OBJ: {0}; PF: {1}", d.CisloOBJ, d.CisloPF)
                        AplikaciaWin.AktualizujProgress(String.Format("{0}/{1} {2}", poradie, velkost, Header), String.Empty, String.Empty, poradie, False, False)
                        ' The cancel flag is reset so the next progress run starts clean, and
                        ' orders already cloned stay in lUow and are committed.
                        If PomocneFunkcie.ProgressCancelled Then
                            PomocneFunkcie.ProgressCancelled = False
                            Exit For
                        End If
                        ' Each order adds one log line with A when KlonujDoRoku returns True and N
                        ' otherwise.
                        Dim lPrevedeny As Boolean = d.KlonujDoRoku(False, "")
                        lVelog.Add(String.Format("{0}; prevedený: [{1}]", Header, IIf(lPrevedeny, "A", "N")))
                    Next
                    AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
                    lUow.CommitChanges()
                End Using
                Cursor = Cursors.Default
                ' The log lines are joined with CRLF into one text window.
                Info.ZobrazitText("Prevedené doklady: ", Join(lVelog, vbCrLf), True, True)
            End If
        End Sub

        Private Sub BarButtonItemSchvalenie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSchvalenie.ItemClick
            PoslatNaSchvalenie()
        End Sub

        Private Sub PoslatNaSchvalenie()
            ' Sends the selected or focused orders for approval as OBJ tasks, then refreshes the
            ' grid so their new state shows.
            WfsHelper.PoslatNaSchvalenie(Me, eUlohaWFS.OBJ, eTypVyberu.Focused, False, Nothing, Nothing)
            Me.RefreshGrid()
        End Sub

        Private Sub BarButtonItemZobrazitSchvalovanie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitSchvalovanie.ItemClick
            WfsHelper.ZobrazSchvalovanie(Me, Me.FocusedObject)
        End Sub

        Private Sub BarButtonItemFADL_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFADL.ItemClick
            VytvoritPrijemExterny2(False, Me)
        End Sub


    End Class
End Namespace
