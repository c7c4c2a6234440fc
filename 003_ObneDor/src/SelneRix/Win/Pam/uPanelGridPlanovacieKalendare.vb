' Toolbar handlers act on the planning calendar in the grid's focused row: each reads that row
' into a shared field, then, if a calendar is set, generates its work shifts, deletes its shifts
' or deletes its holidays, and reports completion.
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Public Class uPanelGridPlanovacieKalendare
    ''' <summary>
    ''' Shared by all three handlers and reassigned on every click, so an action never uses a
    ''' calendar chosen earlier.
    ''' </summary>
    Dim lKalendar As tPlanovacieKalendare = Nothing
    Private Sub BarButtonGenerovanieZmien_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonGenerovanieZmien.ItemClick
        Fw.Win.Info.Cakaj(True, "Generovanie pracovných zmien!")
        VyberKalendara()
        If Not lKalendar Is Nothing Then lKalendar.GenerovaniePracovnychSmienKalendara()
        ' Only shift generation commits the unit of work here, and it commits even when no
        ' calendar was found.
        Uow.CommitChanges()
        Fw.Win.Info.Cakaj(False, "Pracujem")
        Fw.Win.Info.Oznam("Generovanie pracovných zmien ukončené!")
    End Sub

    Private Sub BarButtonZmazaniePracZmien_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonZmazaniePracZmien.ItemClick
        Fw.Win.Info.Cakaj(True, "Mazanie dní planovacieho kalendára!")
        VyberKalendara()
        If Not lKalendar Is Nothing Then lKalendar.VymazatPracovneZmeny()
        Fw.Win.Info.Cakaj(False, "Pracujem")
        Fw.Win.Info.Oznam("Mazanie údajov kalendára ukončené!")
    End Sub

    Private Sub BarButtonZmazanieSviatkov_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonZmazanieSviatkov.ItemClick
        VyberKalendara()
        If Not lKalendar Is Nothing Then lKalendar.VymazatSviatky()
        Fw.Win.Info.Oznam("Mazanie sviatkov ukončené!")
    End Sub

    Private Sub VyberKalendara()
        ' Gives Nothing when no valid row is focused, which is why each handler checks the field
        ' before acting.
        lKalendar = GridView.GetRow(GridView.FocusedRowHandle)
    End Sub

End Class
End Namespace
