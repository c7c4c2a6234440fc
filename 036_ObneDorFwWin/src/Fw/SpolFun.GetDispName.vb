Imports DevExpress.Xpo.Metadata

' SpolFun.GetDispName: the caption of a member (or member path "A.B") of a persistent class, as the
' grid column lists show it (SpravaDefaultDatabazy.ParsujMember, DXDisplayName in the application language).
Partial Public Module SpolFun

    ''' <summary>The caption of the member path in ci; the path itself when ci has no such member.</summary>
    Public Function GetDispName(ByVal clen As String, ByVal ci As XPClassInfo, ByVal oAplikaciaData As AplikaciaData) As String
        Dim nazov As String = Nothing, text As String = Nothing
        If SpravaDefaultDatabazy.ParsujMember(clen, ci, Nothing, nazov, text, oAplikaciaData) Is Nothing OrElse String.IsNullOrEmpty(nazov) Then
            Return clen
        End If
        Return nazov
    End Function

End Module
