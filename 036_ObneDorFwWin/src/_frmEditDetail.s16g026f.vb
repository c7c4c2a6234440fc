
' s16 g026f: "Uložiť a nový" keeps the form, as its callers show (016 EditTrasa2.BarKlikNovy fills the new leg in the same form
' after the base call; 014 EditKontajnerUTZ.BarKlikNovy runs its NovyZaznam prefill after it).
Partial Public Class _frmEditDetail

    ''' <summary>After the stored record, a new record of the same kind in the same unit of work; the editors bound to the stored one are bound to it.</summary>
    Private Sub NovyZaznamVTomtoFormulari()
        Dim stary = _objekt
        _objekt = CType(Activator.CreateInstance(stary.GetType(), New Object() {_uow}), XPObjectObneDor)
        _editMod = EditMod.Novy
        FormEditMod = _editMod
        EditObjectCreating()
        PrepojVazby(Me, stary)
    End Sub

    Private Sub PrepojVazby(c As Control, stary As Object)
        For Each ch As Control In c.Controls
            Dim b = ch.DataBindings.Cast(Of Binding)().FirstOrDefault(Function(x) x.DataSource Is stary)
            If b IsNot Nothing Then Naviaz(ch, b.PropertyName, b.BindingMemberInfo.BindingMember)
            PrepojVazby(ch, stary)
        Next
    End Sub

End Class
