Partial Public Class _frmEditDetail

    ''' <summary>
    ''' The owner's collection that a new record of an edited object's child grid (ChildEdit) belongs to, else
    ''' Nothing. The record joins it as the form makes it (its association gives it its owner, which the child forms read
    ''' while they set up, e.g. 002 EditPol's document); a record left unsaved leaves it again as the form closes.
    ''' </summary>
    Private Function KolekciaRodica() As IList
        If _editMod <> EditMod.Novy OrElse EDP?.PanelGrid Is Nothing OrElse EDP.PanelGrid.Rezim <> ePanelRezim.ChildEdit OrElse String.IsNullOrEmpty(EDP.DetailMember) Then Return Nothing
        Return TryCast(TryCast(EDP.ParentObject, XPObjectObneDor)?.GetMemberValue(EDP.DetailMember), IList)
    End Function

    Private Sub NovyZaznamRodicaNeulozeny(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim kolekcia = KolekciaRodica()
        If SaveStatus = eSaveStatus.Saved OrElse kolekcia Is Nothing OrElse Not kolekcia.Contains(_objekt) Then Return
        kolekcia.Remove(_objekt)
        _objekt.Delete()
    End Sub
End Class
