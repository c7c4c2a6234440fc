Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class EditPol

        ''' <summary>
        ''' Written from its name and the item windows' handlers of the same event (EditPolVE's TypJZO, EditPolVIPozicieSarze's
        ''' original position): the card picked in the card lookup is the line's stock card, whichever of the lookup's
        ''' bindings wrote it, before EditValueChanged's deferred card change (SearchLookUpEditKarta_EditValueChanged) reads
        ''' the line's card. An emptied lookup leaves the line to that handler.
        ''' </summary>
        Private Sub pbSearchLookUpEditKarta_EditValueObjectChanged(sender As bSearchLookUpEditBase, value As Fw.Data.XPObjectObneDor) Handles pbSearchLookUpEditKarta.EditValueObjectChanged
            Dim karta = TryCast(value, tKarta)
            If karta Is Nothing OrElse EditPolozka Is Nothing OrElse IsDisposed Then Exit Sub
            If EditPolozka.SkladKarta Is Nothing OrElse EditPolozka.SkladKarta.Oid <> karta.Oid Then EditPolozka.SkladKarta = EditUnitOfWork.GetObjectByKey(Of tKarta)(karta.Oid)
        End Sub

    End Class
End Namespace
