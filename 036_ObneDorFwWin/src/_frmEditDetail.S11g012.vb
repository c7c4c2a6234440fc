' Written from its caller (012 EditDennik: Overrides MozeSkoncit, validates the focused currency editor, then
' MyBase.MozeSkoncit()): whether the form may end its edit (store); the base validates the active control, as Uloz did.
Partial Public Class _frmEditDetail

    ''' <summary>True when the edit may end (be stored): the active control's value is validated first.</summary>
    Public Overridable Function MozeSkoncit() As Boolean
        ActiveControlValidate()
        Return True
    End Function

End Class
