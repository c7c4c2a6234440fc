' s14g002j: what 002's EditKartaKomponent asks of the edit form: after a committed save, the parent object (the
' production order line whose component was edited) is read again with its collections.
Partial Public Class _frmEditDetail

    ''' <summary>When set, a committed save reads the parent object again from the database, its aggregated
    ''' collections too, so the window it was opened from shows what the save changed below it.</summary>
    Public Property DeepReloadAfterSave As Boolean

    Private Sub _frmEditDetail_AfterSave_DeepReload() Handles Me.AfterSave
        If Not DeepReloadAfterSave OrElse Not EditObjektCommited Then Return
        Dim rodic = TryCast(ParentObject, XPObjectObneDor)
        rodic?.Session.Reload(rodic, True)
    End Sub

End Class
