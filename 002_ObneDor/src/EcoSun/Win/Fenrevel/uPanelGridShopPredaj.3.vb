' Supports the shop sales grid panel in four ways: it repairs stored payments, decides how a sale
' is opened for editing, maps keyboard shortcuts to toolbar buttons, and reapplies list filters.
' The repair path starts at SERVIS_OpravitPlatbyParagon, which rebuilds a receipt's payments. When
' the receipt's closing document is a tDokladVE, it then calls SERVIS_OpravitPlatbyDokladVE for
' that document and its daily closing. Each repair method loads objects into its own
' UnitOfWorkEcoSun over ADE and commits its own changes. The three filter handlers all pass the
' current values of all three filter editors to AplikovatFilter.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridShopPredaj
    Inherits uPanelGridShopFiscal

#Region "Servis pre opravu platieb"
    ''' <summary>
    ''' Collapses payments that share payment instrument, payment kind and amount into one group.
    ''' The rebuild happens only when the grouped amounts add up to the receipt total. Example:
    ''' payments cash 10, cash 10 and card 5 give groups (cash,10) and (card,5), which sum to 15.
    ''' With Celkom 15 the receipt is left with one cash 10 and one card 5; with Celkom 25 the
    ''' method exits unchanged.
    ''' </summary>
    Private Sub SERVIS_OpravitPlatbyParagon(ByVal pParagonOid As Guid)
        Dim pParagon As ObneDor.EcoSun.Data.tParagon
        Dim pDataUow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.ADE)

        pParagon = pDataUow.FindObjectByOid(Of ObneDor.EcoSun.Data.tParagon)(pParagonOid, False)
        If pParagon Is Nothing Then Exit Sub

        ' Ciastka is a grouping key, so each group keeps one amount and not the sum of its
        ' members.
        Dim pKontrola = (From pl In pParagon.Platby.OfType(Of tPlatba)()
                         Group pl By pl.Platidlo, pl.DruhPlatby, pl.Ciastka
                         Into skup = Group
                         Select New tParagon.KontrolaPlatby With {.Platidlo = Platidlo, .DruhPlatby = DruhPlatby, .Ciastka = Ciastka}).ToList
        Dim pKontrolaSUM = (From ps In pKontrola
                            Select ps).Sum(Function(x) x.Ciastka)
        ' The sum is over distinct groups. A receipt whose real payments legitimately repeat the
        ' same amount therefore fails this check and is skipped.
        If pKontrolaSUM <> pParagon.Celkom Then Exit Sub

        ' Deletes the old payments before the grouped ones are added, so each group ends up
        ' exactly once.
        pDataUow.Delete(pParagon.Platby)

        For Each pPlatba In pKontrola
            Dim ppl As New ObneDor.EcoSun.Data.tPlatba(pDataUow)
            ' New payments take the receipt's closing date, not the date of the deleted payments.
            ppl.Datum = pParagon.DatumUzatvorenia
            ppl.Platidlo = pPlatba.Platidlo
            ppl.DruhPlatby = pPlatba.DruhPlatby
            ppl.Ciastka = pPlatba.Ciastka
            pParagon.Platby.Add(ppl)
        Next
        ' Commits the receipt first, so the follow-up repair, which uses its own unit of work, can
        ' load the rebuilt state.
        pDataUow.CommitChanges()

        If Not pParagon.DokladUzavierky Is Nothing Then
            If TypeOf (pParagon.DokladUzavierky) Is ObneDor.EcoSun.Data.tDokladVE Then
                ' Passes the Oid of the receipt's daily closing along, so the totals in that
                ' closing can be aligned too.
                SERVIS_OpravitPlatbyDokladVE(pParagon.DokladUzavierky.Oid, pParagon.DokladDennejUzavierky.Oid)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the due and paid amounts of the document's balance, the linked cash document lines,
    ''' and the balances of the daily closing. The new amounts come from the per-instrument figures
    ''' returned by Fiscal.VratZoznamPlatidiel.
    ''' </summary>
    Private Sub SERVIS_OpravitPlatbyDokladVE(ByVal pDokladVEOid As Guid, ByVal pDennaUzavierkaOid As Guid)
        Dim pDokladVE As ObneDor.EcoSun.Data.tDokladVE
        Dim pDU As ObneDor.EcoSun.Data.tDennaUzavierka
        Dim pDataUow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.ADE)

        pDokladVE = pDataUow.FindObjectByOid(Of ObneDor.EcoSun.Data.tDokladVE)(pDokladVEOid, False)
        pDU = pDataUow.FindObjectByOid(Of ObneDor.EcoSun.Data.tDennaUzavierka)(pDennaUzavierkaOid, False)
        ' Or is not short-circuiting, but both sides are plain null checks, so evaluating both is
        ' harmless.
        If pDokladVE Is Nothing Or pDU Is Nothing Then Exit Sub

        If pDokladVE.Saldo Is Nothing Then Exit Sub
        Dim pPredpisySUM = (From pr In pDokladVE.Saldo.Predpisy
                            Select pr).Sum(Function(x) x.Predpis)
        Dim pUhradySUM = (From uh In pDokladVE.Saldo.Uhrady
                          Select uh).Sum(Function(x) x.Uhrada)
        ' Continues only when the balance is internally consistent (dues equal payments) but
        ' disagrees with the document total.
        If pPredpisySUM <> pUhradySUM Then Exit Sub
        If pDokladVE.Celkom = pPredpisySUM Then Exit Sub


        Dim pPlatidla = Fiscal.VratZoznamPlatidiel(pDokladVE, False)
        ' With no instrument figures there is nothing to copy, so no amounts are changed.
        If pPlatidla.Count = 0 Then Exit Sub

        For Each pPredpis In pDokladVE.Saldo.Predpisy
            ' Matches a figure to a due entry by payment-instrument kind and takes the first
            ' match. The Key check leaves entries with no matching kind unchanged.
            Dim udajProPredpis = (From pl In pPlatidla
                                  Where pl.Key.Druh.Equals(pPredpis.DruhPlatidla)
                                  ).FirstOrDefault
            If Not udajProPredpis.Key Is Nothing Then pPredpis.Predpis = udajProPredpis.Value
        Next
        For Each pUhrada In pDokladVE.Saldo.Uhrady
            Dim udajProUhradu = (From pl In pPlatidla
                                 Where pl.Key.Druh.Equals(pUhrada.DruhPlatidla)
                                 ).FirstOrDefault
            If Not udajProUhradu.Key Is Nothing Then
                pUhrada.Uhrada = udajProUhradu.Value

                ' An empty Guid means the payment has no linked cash document line to update.
                If Not pUhrada.OidPokladnicnyDokladPol.Equals(Guid.Empty) Then
                    Dim pPokladnicnyDokladPol = pDataUow.FindObjectByOid(Of ObneDor.EcoSun.Data.tPokladnicnyDokladPol)(pUhrada.OidPokladnicnyDokladPol, False)
                    If Not pPokladnicnyDokladPol Is Nothing Then
                        ' Both the receipt amount and its base are set to the same instrument
                        ' figure.
                        pPokladnicnyDokladPol.Prijem = udajProUhradu.Value
                        pPokladnicnyDokladPol.PrijemZaklad = udajProUhradu.Value
                    End If
                End If

            End If
        Next
        ' The balances from the daily closing receive the same per-kind values, so the closing
        ' stays in step with the document.
        For Each pSal In ObneDor.EcoSun.Data.DataSpolfunEcoSun.VratNorritecPlatidiel(pDU)
            For Each pPredpis In pSal.Predpisy
                Dim udajProPredpis = (From pl In pPlatidla
                                      Where pl.Key.Druh.Equals(pPredpis.DruhPlatidla)
                                      ).FirstOrDefault
                If Not udajProPredpis.Key Is Nothing Then pPredpis.Predpis = udajProPredpis.Value
            Next
        Next

        ' One commit saves every change to the balance, cash lines and daily closing together.
        pDataUow.CommitChanges()

    End Sub

#End Region

    Private Sub uPanelGridShopPredaj_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
    End Sub

    ''' <summary>
    ''' Always sets nespusti to True, even on success, because this handler opens its own classic or
    ''' touch sale form. Checks add up in pStop, so one request may show several warnings before it
    ''' is refused.
    ''' </summary>
    Private Sub uPanelGridShopPredaj_PredEditForm(EditMod As Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        Dim pParagon As tParagon = Nothing
        Dim pEditShopPredaj As EditShopPredaj = Nothing
        Dim pStop As Boolean = False
        Dim pEditModShop As EditShopPredaj.eEditModShop = EditShopPredaj.eEditModShop.Nedefinovany

        pParagon = VratEditParagon()

        ' Only a new sale may proceed without a selected receipt, since every other mode reads
        ' pParagon.
        If EditMod <> Fw.Win.EditMod.Novy AndAlso pParagon Is Nothing Then
            nespusti = True
            Return
        End If

        Select Case EditMod
            Case Fw.Win.EditMod.Novy
                pEditModShop = EditShopPredaj.eEditModShop.Novy
                If CType(Me.Uow, ObneDor.EcoSun.Data.UnitOfWorkEcoSun).DajOpravnenieAgendaN(Nothing, GetType(tParagon)) = Fw.Data.eOpravnenieAgendaUzivatelPZ.Zakazane Then
                    Fw.Win.Info.Vystraha("Nemáte oprávnenie na nový predaj!")
                    pStop = True
                End If

            Case Fw.Win.EditMod.Oprava
                pEditModShop = EditShopPredaj.eEditModShop.Oprava
                If pParagon.ZakazanySave Then
                    Fw.Win.Info.Vystraha("Nemáte oprávnenie na zmenu predaja!")
                    pStop = True
                End If
                If pParagon.Stav = "U"c Then
                    Fw.Win.Info.Vystraha("Bloček už je uzatvorený!")
                    pStop = True
                End If
                ' The OASIS warning is shown only when no earlier edit check has already stopped
                ' the request.
                If Not pStop AndAlso pParagon.Povod = tParagon.ePovod.OASIS Then
                    Fw.Win.Info.Vystraha("Bloček je prevedený z OASIS-u!", "Pre jeho uzatvorenie je potrebné použiť OASIS.")
                    pStop = True
                End If

            Case Fw.Win.EditMod.Prezeranie
                pEditModShop = EditShopPredaj.eEditModShop.Prezeranie

            Case Fw.Win.EditMod.Kopia
                pEditModShop = EditShopPredaj.eEditModShop.Kopia
                If Not pParagon.ParagonVratenieOriginal Is Nothing Then
                    Fw.Win.Info.Vystraha("Bloček je bločkom vrátenia, nie je možná jeho kópia!")
                    pStop = True
                End If
                If pParagon.Povod = tParagon.ePovod.OASIS Then
                    Fw.Win.Info.Vystraha("Bloček je prevedený z OASIS-u, nie je možná jeho kópia!")
                    pStop = True
                End If
                If pParagon.TypHlavicky = tParagon.eTypHlavicky.UhradaFaktury Then
                    Fw.Win.Info.Vystraha("Bloček je úhrada faktúry, nie je možná jeho kópia!")
                    pStop = True
                End If

        End Select

        If pStop Then
            nespusti = True
            Return
        End If

        ' The fiscal module must initialise before any sale form opens; if it cannot, nothing is
        ' shown.
        If Not FiscalInicializacia(True) Then
            nespusti = True
            Return
        End If

        If VratJeMoznyPredaj() Then
            ' A receipt that the fiscal module already holds can still be edited, but only after
            ' the user confirms it will be transferred again.
            If EditMod = Fw.Win.EditMod.Oprava AndAlso Fiscal.ParagonExistuje(pParagon.EfoxID, pParagon.TaxisID) Then
                If Not Fw.Win.Info.Yn("Bloček je už prevedený a započítaný do fiškálneho modulu!", "Pokračovať v jeho oprave a novom opätovnom prevedení?") Then
                    nespusti = True
                    Return
                End If
            End If

            ' The computer's shop screen setting picks the classic or the touch variant of the
            ' form.
            Select Case ADE.Nastavenia.PocitacShop.ObrazovkaTyp
                Case FiscalEcoSun.eTypObrazovky.Klasicka
                    pEditShopPredaj = New EditShopPredajKlasik(oAplikaciaWin, Me, pEditModShop, VratEditParagonOid(), Nothing, Me.SpracovanieDokladu, Nothing, "")
                Case FiscalEcoSun.eTypObrazovky.Dotykova
                    pEditShopPredaj = New EditShopPredajTouch(oAplikaciaWin, Me, pEditModShop, VratEditParagonOid(), Nothing, Me.SpracovanieDokladu, Nothing, "")
            End Select

            ' In modal mode the form is owned by the parent form only while the dialog is open,
            ' then released.
            If oAplikaciaData.NastaveniaFw.Uzivatel.ModalneEditFormy Then
                Me.ParentForm.AddOwnedForm(pEditShopPredaj)
                pEditShopPredaj.ShowDialogSun(Me)
                Me.ParentForm.RemoveOwnedForm(pEditShopPredaj)
            Else
                pEditShopPredaj.Show()
            End If
        End If

        nespusti = True
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Only exact modifier combinations are handled, so for example Ctrl+Shift+F6 does nothing
        ' here.
        If e.Control = False And e.Alt = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    ' F2 acts only while the customer card button is visible, so hidden features
                    ' cannot be triggered from the keyboard.
                    If BarButtonItemZakaznickaKartaPriradit.Visibility = BarItemVisibility.Always Then BarButtonItemZakaznickaKartaPriradit.PerformClick()
                Case Keys.F6
                    BarButtonItemDuplikatTlacit.PerformClick()
            End Select
        ElseIf e.Control = True And e.Alt = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F6
                    ' Ctrl+F6 is guarded by visibility the same way.
                    If BarButtonItemTlacVydajkaTormero.Visibility = BarItemVisibility.Always Then BarButtonItemTlacVydajkaTormero.PerformClick()

            End Select
        ElseIf e.Control = False And e.Alt = True And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F6
                    BarButtonItemDuplikatZobrazit.PerformClick()
                Case Keys.F5
                    BarButtonItemUhradaFaktury.PerformClick()
                Case Keys.D
                    BarButtonItemParagon.PerformClick()
            End Select
        End If
    End Sub

    Private Sub uPanelGridShopPredaj_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Me.IsDisposed Then Exit Sub

        ' Detaches the filter handlers so the bar editors no longer call into this panel.
        RemoveHandler BarEditItemBlockyStavFilter.EditValueChanged, AddressOf BarEditItemBlockyStavFilter_EditValueChanged
        RemoveHandler BarEditItemBlockyObdobieFilter.EditValueChanged, AddressOf BarEditItemBlockyObdobieFilter_EditValueChanged
        RemoveHandler BarEditItemBlockyDKPFilter.EditValueChanged, AddressOf BarEditItemBlockyDKPFilter_EditValueChanged
    End Sub

    Private Sub BarEditItemBlockyStavFilter_EditValueChanged(sender As Object, e As EventArgs)
        ' Reading all three editors means a change to any one filter reapplies the combined state,
        ' period and DKP filter.
        AplikovatFilter(BarEditItemBlockyStavFilter.EditValue.ToString, BarEditItemBlockyObdobieFilter.EditValue.ToString, BarEditItemBlockyDKPFilter.EditValue.ToString)
    End Sub

    Private Sub BarEditItemBlockyObdobieFilter_EditValueChanged(sender As Object, e As EventArgs)
        AplikovatFilter(BarEditItemBlockyStavFilter.EditValue.ToString, BarEditItemBlockyObdobieFilter.EditValue.ToString, BarEditItemBlockyDKPFilter.EditValue.ToString)
    End Sub

    Private Sub BarEditItemBlockyDKPFilter_EditValueChanged(sender As Object, e As EventArgs)
        AplikovatFilter(BarEditItemBlockyStavFilter.EditValue.ToString, BarEditItemBlockyObdobieFilter.EditValue.ToString, BarEditItemBlockyDKPFilter.EditValue.ToString)
    End Sub

End Class
End Namespace
