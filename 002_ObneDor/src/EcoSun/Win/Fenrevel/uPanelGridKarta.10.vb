' Runs bulk toolbar commands on the cards shown in this grid panel: recalculating the last
' purchase price, setting e-shop descriptions, adding per-card or shared images, repricing price
' level 2, and printing weight QR labels. The description and image handlers ask DajOznacene for a
' selection and stop on Nothing. When Belrelin is set, they also confirm the record count first.
' They then write to each card's Katalog and commit. Repricing queries catalogues in its own unit
' of work, and label printing picks the Renvetro dialog or the scale dialog by the Krupa flag.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKarta
    Inherits uPanelGrid

    Private Sub BarButtonItemPrepocetPoslednejNakupnejCeny_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrepocetPoslednejNakupnejCeny.ItemClick
        ' The grid is refreshed only after the recalculation returns, so it shows the recalculated
        ' prices.
        Call PrepocetPoslednejNakupnejCeny(oAplikaciaData)
        Call RefreshGrid()
    End Sub

    Private Sub OnHromadnaZmenaPopisuClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemHromadnaZmenaPopisu.ItemClick
        Dim lVyberKariet As XPCollectionSun = DajOznacene("Hromadná zmena popisu pre eshop", "Zmeniť popis", Nothing, True, False, False, False, eTypVyberu.Oznacene)

        If lVyberKariet IsNot Nothing Then
            If lVyberKariet.Count > 0 Then
                ' The count is confirmed only when Belrelin is set, and declining leaves before
                ' any dialog opens.
                If ADE.SpolocneAppDataEcoSun.Belrelin AndAlso Not Info.Yn($"Počet záznamov: {lVyberKariet.Count}. Pokračovať?") Then Return

                Dim lForm As New FormZmenaPopisu
                If lForm.ShowDialog = DialogResult.OK Then
                    Dim lPopis As String = lForm.Popis
                    Dim lHTMLPopis As String = lForm.HTMLPopis

                    ' The panel's Uow is committed after each card, so cards changed before a
                    ' failure stay saved.
                    For Each lKarta As tKarta In lVyberKariet
                        lKarta.Katalog.EshopPopisRtf = lPopis
                        lKarta.Katalog.PoznamkaHtml = lHTMLPopis
                        Uow.CommitChanges()
                    Next
                End If
                ' Dispose runs whether the dialog ended with OK or not, but the confirmation
                ' Return above exits before the form exists.
                lForm.Dispose()
            End If
        End If
    End Sub

    Private Sub OnHromadnePridanieObrazkuClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemHromadnPridanieObrazku.ItemClick
        Dim lVyberKariet As XPCollectionSun = DajOznacene("Hromadné pridanie obrázku", "Pridať obrázok", Nothing, True, False, False, False, eTypVyberu.Oznacene)

        If lVyberKariet IsNot Nothing Then
            ' This handler has no Count > 0 check, so an empty selection still reaches the
            ' confirmation and the image picker.
            If ADE.SpolocneAppDataEcoSun.Belrelin AndAlso Not Info.Yn($"Počet záznamov: {lVyberKariet.Count}. Pokračovať?") Then Return

            Dim lCestaObrazku As String = oAplikaciaWin.DajObrazok(False)

            ' A Nothing or empty path means no image was chosen, and no card is touched.
            If Not String.IsNullOrEmpty(lCestaObrazku) Then
                Dim lRozhranieKaret As IEnumerable(Of tKarta) = lVyberKariet.Cast(Of tKarta)()
                ' Catalogue numbers of all selected cards go to PridajObrazok in one call,
                ' together with the Belrelin flag. The loop then marks each catalogue modified,
                ' logs the change and commits through the catalogue's own Uow.
                Call lRozhranieKaret.Select(Function(k) k.Katalog.Cislo).PridajObrazok(lCestaObrazku, ADE.SpolocneAppDataEcoSun.Belrelin)
                For Each lKarta As tKarta In lVyberKariet
                    lKarta.Katalog.SetModified()
                    lKarta.Katalog.SetLogZmena(True)
                    lKarta.Katalog.Uow.CommitChanges()
                Next
            End If
        End If
    End Sub

    Private Sub OnHromadnePridanieSpolocnehoObrazkuClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemHromadnePridanieSpolocnehoObrazku.ItemClick
        Dim lVyberKariet As XPCollectionSun = DajOznacene("Hromadné pridanie spoločného obrázku", "Pridať obrázok", Nothing, True, False, False, False, eTypVyberu.Oznacene)

        If lVyberKariet IsNot Nothing Then
            If ADE.SpolocneAppDataEcoSun.Belrelin AndAlso Not Info.Yn($"Počet záznamov: {lVyberKariet.Count}. Pokračovať?") Then Return

            Dim lCestaObrazku As String = oAplikaciaWin.DajObrazok(True)

            If Not String.IsNullOrEmpty(lCestaObrazku) Then
                For Each lKarta As tKarta In lVyberKariet
                    ' Every selected card's catalogue gets the same path.
                    lKarta.Katalog.SpolocnyObrazok = lCestaObrazku
                    Uow.CommitChanges()
                Next
            End If
        End If
    End Sub

    Private Sub BarButtonItemHistoriaCien_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemHistoriaCien.ItemClick
        SpolfunOasis.DajHistoriuCien(oAplikaciaData, oAplikaciaWin)
    End Sub

    Private Shadows Sub BarButtonItemHromadnePrecenenieCeenovejHladiny2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemHromadnePrecenenieCenovejHladiny2.ItemClick
        Call HromadnePrecenenieCenovejHladiny2()
    End Sub

    Private Sub HromadnePrecenenieCenovejHladiny2()
        ' The dialog's selection-type lookup decides which catalogues the repricing covers.
        Dim FormDotaz As New FormVyberZGridu(oAplikaciaWin, ParentForm, "Výber kariet", "Potvrdiť", False, False, True, False, eTypVyberu.Oznacene)
        If FormDotaz.ShowDialog() = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor

            ' A separate unit of work collects all repriced catalogues and commits them once. If
            ' an exception is thrown, the Using block disposes it without that commit.
            Using UnitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
                Dim TypVyberu As eTypVyberu = CType(FormDotaz.BLookUpEditTypVyberu.EditValue, eTypVyberu)
                Dim Karty As IQueryable(Of tKatalog)

                If TypVyberu = eTypVyberu.Oznacene Then
                    ' Distinct is needed because several selected cards can share one catalogue.
                    ' For example, cards A and B on catalogue K yield K once, so K is recalculated
                    ' only once.
                    Dim vsetkyOznaceneKarty As IEnumerable(Of Guid) = GetSelectedOrFocusedRows.Select(Function(row) CType(GridView.GetRow(row), tKarta).Katalog.Oid).Distinct
                    Karty = From kat In New XPQuery(Of tKatalog)(UnitOfWork) Where vsetkyOznaceneKarty.Contains(kat.Oid)

                ElseIf TypVyberu = eTypVyberu.NeOznacene Then
                    ' This branch takes catalogues whose OznacX is not empty.
                    Karty = From kat In New XPQuery(Of tKatalog)(UnitOfWork) Where kat.OznacX <> String.Empty

                Else
                    ' Any other selection type queries every catalogue.
                    Karty = New XPQuery(Of tKatalog)(UnitOfWork)
                End If

                For Each itm As tKatalog In Karty
                    ' Each catalogue is recalculated with the fixed arguments 2, 1 and "czk".
                    Call itm.PrepocitajCenovuHladinuKurzom(2, 1, "czk", Nothing, Nothing)
                Next

                Call UnitOfWork.CommitChanges()
            End Using

            Me.Cursor = Cursors.Default
            Call Info.Oznam("Precenenie cenovej hladiny 2 dokončené.")
        End If
        ' The selection dialog is disposed whether it was confirmed or cancelled.
        FormDotaz.Dispose()
    End Sub

    Private Shadows Sub BarButtonItemTlacHmotnostQR_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTlacHmotnostQR.ItemClick
        ' With the Krupa flag set, the Renvetro print runs without any scale, and Exit Sub keeps
        ' the scale path from also running.
        If ADE.SpolocneAppDataEcoSun.Krupa = True Then
            Call TlacHmotnostQR_Renvetro()
            Exit Sub
        End If
        Call TlacHmotnostQR()
    End Sub
    Private Sub TlacHmotnostQR()
        Dim Barcode As String = String.Empty

        ' Without a focused card that has a catalogue, nothing happens, and the scale is never
        ' opened.
        If EditKarta?.Katalog Is Nothing Then Return

        ' The COM port and the simulation switch come from the per-computer settings.
        Dim Vahy As New VahyTScale(ADE, ADE.Nastavenia.Pocitac.TScaleComPort, ADE.Nastavenia.Pocitac.TScaleSimulacia)

        ' If initialisation fails, the error shows Barcode alongside the message and the method
        ' returns.
        If Not Vahy.Inicializacia(Barcode) Then
            Call Info.Zakaz("Chyba inicializácie váh!", Barcode)
            Return
        End If
        ' The dialog is modal, so the scale is disposed only after the print dialog closes.
        Call (New VahaBlockovaTlacQR(oAplikaciaWin, FindForm, EditKarta.Katalog, Vahy)).ShowDialog()

        Vahy.Dispose()
    End Sub
    Private Sub TlacHmotnostQR_Renvetro()
        ' The Renvetro print needs the same focused catalogue but never opens a scale.
        If EditKarta?.Katalog Is Nothing Then Return
        Call (New RenvetroBlockovaTlacQR(oAplikaciaWin, FindForm, EditKarta.Katalog)).ShowDialog()
    End Sub

End Class
End Namespace
