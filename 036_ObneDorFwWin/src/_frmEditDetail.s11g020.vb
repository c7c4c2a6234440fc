' The lookup binding with its columns listed one by one (the Melvavel windows of 020 call it so), as BindXpoLookup takes them.
Partial Public Class _frmEditDetail

    Public Sub BindSearchLookUpEdit(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lDataSource As Object, ByVal lDataMember As String,
                                    ByVal lStlpec As String, ByVal ParamArray lStlpce As String())
        BindSearchLookUpEdit(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, {lStlpec}.Concat(lStlpce).ToArray())
    End Sub

End Class
