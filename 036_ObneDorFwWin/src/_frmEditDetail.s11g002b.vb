' What the document edit forms of 002 (EditDoklad and its heirs) use of the edit form: a cancelable event raised
' before the save's validation, the reload of the edited object, and the lock of editing in a locked year.
Partial Public Class _frmEditDetail

    ''' <summary>Raised while saving, after BeforeValidate and before the data are validated; setting e.Cancel stops the save.</summary>
    Public Event BeforeValidate_SaveCancelable(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    ''' <summary>Raises BeforeValidate_SaveCancelable: False when a handler cancelled the save.</summary>
    Private Function VyvolajBeforeValidateSaveCancelable() As Boolean
        Dim e As New System.ComponentModel.CancelEventArgs()
        RaiseEvent BeforeValidate_SaveCancelable(Me, e)
        Return Not e.Cancel
    End Function

    ''' <summary>Reads the edited object again from the database.</summary>
    Protected Overridable Sub ReloadObject(obj As XPObjectObneDor)
        obj?.Reload()
    End Sub

    ''' <summary>Blocks editing when the application's year is locked for the edited object's class (forms override it to let some users edit).</summary>
    Public Overridable Sub ZakazEditPreUzavretyRok()
        If EditObject IsNot Nothing AndAlso AplikaciaData IsNot Nothing AndAlso AplikaciaData.JeZamknutyRokPreAplikaciu(EditObject.ClassInfo) Then
            ZakazOpravuNovy(False, False)
        End If
    End Sub

    Private Sub _frmEditDetail_Load_UzavretyRok(sender As Object, e As EventArgs) Handles Me.Load
        If EditMod <> EditMod.Prezeranie Then ZakazEditPreUzavretyRok()
    End Sub

End Class
