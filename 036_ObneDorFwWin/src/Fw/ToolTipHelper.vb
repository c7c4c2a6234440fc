Imports DevExpress.Utils
Imports DevExpress.XtraEditors

''' <summary>
''' Tooltips of the framework's editors: before the tooltip shows, the editor's SuperTip gets a line naming
''' the field(s) of the object it is bound to, so the user can tell which field an entry goes to.
''' </summary>
Public NotInheritable Class ToolTipHelper

    Private Const PredponaPola As String = "Pole: "

    Private Sub New()
    End Sub

    ''' <summary>Puts the names of the control's bound fields in its SuperTip (once, refreshed on each call).</summary>
    Public Shared Sub ZobrazNazovPola(ByVal ctrl As Control)
        Dim bc = TryCast(ctrl, BaseControl)
        If bc Is Nothing Then Return
        Dim polia As New List(Of String)
        For Each b As Binding In ctrl.DataBindings
            Dim pole = b.BindingMemberInfo.BindingMember
            If Not String.IsNullOrEmpty(pole) AndAlso Not polia.Contains(pole) Then polia.Add(pole)
        Next
        If bc.SuperTip Is Nothing Then
            If polia.Count = 0 Then Return
            bc.SuperTip = New SuperToolTip
        End If
        bc.SuperTip.Items.RemoveAll(Function(i) TypeOf i Is ToolTipItem AndAlso CType(i, ToolTipItem).Text IsNot Nothing AndAlso CType(i, ToolTipItem).Text.StartsWith(PredponaPola))
        If polia.Count > 0 Then bc.SuperTip.Add(PredponaPola & String.Join(", ", polia))
    End Sub
End Class
