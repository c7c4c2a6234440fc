' Holds one persistent member's old and new value as a single change; the new value is turned into
' text on each read, while OldValueString holds only whatever text a caller stores there.
Imports DevExpress.Xpo.Metadata

Public Class ChangedProperty
    Public PropertyMember As XPMemberInfo
    Public OldValue As Object
    Public NewValue As Object
    Public Sub New(ByVal lPropertyMember As XPMemberInfo, ByVal lOldValue As Object, ByVal lNewValue As Object)
        PropertyMember = lPropertyMember
        OldValue = lOldValue
        NewValue = lNewValue
    End Sub
    Private _newValueString As String
    Public ReadOnly Property NewValueString As String
        Get
            ' Recomputed on every read: an XPObjectObneDor gives its LogString, any other value
            ' its ToString, and Nothing gives an empty string.
            _newValueString = String.Empty
            If TypeOf NewValue Is XPObjectObneDor Then
                _newValueString = CType(NewValue, XPObjectObneDor).LogString
            ElseIf NewValue IsNot Nothing Then
                _newValueString = NewValue.ToString
            End If
            Return _newValueString
        End Get
    End Property
    Private _oldValueString As String
    Public Property OldValueString As String
        Get
            Return _oldValueString
        End Get
        Set(ByVal value As String)
            _oldValueString = value
        End Set
    End Property
End Class
