Partial Public Class _frmEditDetail

    ''' <summary>
    ''' A new record of an edited object's child grid (ChildEdit) that its form gave its owner before the save (002 EditPol
    ''' gives its line its document as the form makes it, 016 EditTrasa2 its leg its order as it loads) is in the owner's
    ''' collection; closed without being stored, it leaves that collection again, so the owner's form does not store it.
    ''' </summary>
    Private Sub _frmEditDetail_FormClosed_NovyNeulozeny(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If _editMod <> EditMod.Novy OrElse SaveStatus = eSaveStatus.Saved OrElse _objekt Is Nothing OrElse EDP?.PanelGrid Is Nothing OrElse
            EDP.PanelGrid.Rezim <> ePanelRezim.ChildEdit OrElse String.IsNullOrEmpty(EDP.DetailMember) Then Return
        Dim kolekcia = TryCast(TryCast(EDP.ParentObject, XPObjectObneDor)?.GetMemberValue(EDP.DetailMember), IList)
        If kolekcia Is Nothing OrElse Not kolekcia.Contains(_objekt) OrElse Not _objekt.Session.IsNewObject(_objekt) Then Return
        kolekcia.Remove(_objekt)
        _objekt.Delete()
    End Sub
End Class
