' Written from its callers (014 EditSaldoUhrada.2; 002 EditDokladExterny): a check button (bCheckButton) bound to a
' member of the edited object through its Checked state, as BindXpoCheckEdit binds a check editor's EditValue.
Partial Public Class _frmEditDetail

    ''' <summary>Binds the check button's Checked to the edited object's member.</summary>
    Public Sub BindXpoCheckButton(ByVal ctrl As Control, ByVal vlastnost As String)
        Naviaz(ctrl, "Checked", vlastnost)
    End Sub

End Class
