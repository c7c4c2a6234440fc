' A grid panel for sent e-invoices, offering send, XML export and delivery-status refresh actions
' from its toolbar and the keyboard. Send and export share EFakturaCore and differ only in the
' operation kind they pass. The status refresh reads the selected invoices, hands their Oids to
' EfakturyStavOdoslaniaWin, then lists the failures by document number. A panel flag and the
' disabled button keep it from running twice at once.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridEFakturyOdoslane

    Dim aktualizujeSaStav As Boolean

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' A bare A with no modifier triggers the refresh only when its button is shown and
        ' enabled, and the key is consumed only then.
        If (Not e.Control AndAlso Not e.Alt AndAlso Not e.Shift) AndAlso (e.KeyCode = Keys.A) Then
            If btnAktualizovatStavPostara.Visibility <> BarItemVisibility.Never AndAlso btnAktualizovatStavPostara.Enabled Then
                btnAktualizovatStavPostara.PerformClick()
                e.Handled = True
            End If
        ElseIf e.Control And e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.E
                    If Not (btnEfaktura.Visibility = BarItemVisibility.Never) Then btnEfaktura.PerformClick()
            End Select
        End If
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' Binds the Stav column to eFakturaStavDorucenia, taking each status picture from the
        ' listed resource names.
        AddImageComboPicturesInColumnEnum("Stav", GetType(eFakturaStavDorucenia), {"NavBarImgSmall", "Action_New", "Action_Deny", "vydaj", "warning", "warning", "zmeskane", "backward_16x16", "Action_Grant", "vydaj", "Action_Grant", "Action_Deny"}, Global.ObneDor.My.Resources.Resources.ResourceManager)
    End Sub

    Private Sub btnEfaktura_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEfaktura.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.OdoslatDoSapi)
    End Sub

    Private Sub btnEfakturaXml_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEfakturaXml.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.ExportovatDoXml)
    End Sub

    Private Sub btnAktualizovatStavPostara_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAktualizovatStavPostara.ItemClick
        ' Blocks re-entry, for example from the A shortcut, while an update is still running.
        If aktualizujeSaStav Then Exit Sub
        ' Negative handles are skipped, and rows that are not tEfakturaOdoslana are dropped.
        Dim selectedRows = CType(GridView.GetSelectedRows(), IEnumerable(Of Integer)) _
            .Where(Function(r) r >= 0) _
            .Select(Function(r) TryCast(GridView.GetRow(r), tEfakturaOdoslana)) _
            .Where(Function(f) f IsNot Nothing) _
            .ToList()
        ' With nothing selected, the currently edited invoice is used instead.
        If selectedRows.Count = 0 AndAlso EditObjektOdoslana IsNot Nothing Then selectedRows.Add(EditObjektOdoslana)
        If selectedRows.Count = 0 Then Exit Sub

        aktualizujeSaStav = True
        btnAktualizovatStavPostara.Enabled = False
        Try
            Cakaj(True, "Aktualizujem stavy odoslaných eFaktúr")

            Dim status = New EfakturyStavOdoslaniaWin(ADE)
            Dim result = status.AktualizujVybrane(selectedRows.Select(Function(f) f.Oid))

            ' Each failed Oid is mapped back to its document number, giving lines such as "123:
            ' message".
            Dim unsuccessful = result.Where(Function(r) Not r.Value.IsSuccess).Select(Function(r) selectedRows.First(Function(f) f.Oid = r.Key).CisloDokladu & ": " & r.Value.ErrorMessage).ToArray()
            If unsuccessful.Length > 0 Then Vystraha("Kontrola niektorých eFaktúr nebola úplná:" & Environment.NewLine & String.Join(Environment.NewLine, unsuccessful))
        Catch chyba As Exception
            GlobalDataError.WriteErrorLog(chyba, ADE)
            Vystraha("Aktualizácia stavov eFaktúr zlyhala: " & chyba.Message)
        Finally
            Cakaj(False, "Pracujem")
            btnAktualizovatStavPostara.Enabled = True
            aktualizujeSaStav = False
            RefreshGrid()
        End Try
    End Sub
End Class
End Namespace
