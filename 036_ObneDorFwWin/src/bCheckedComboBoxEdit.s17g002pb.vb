' s17g002pb: the checked-combo binding called on the control (002 TlacakStatistika, TlacakKatalog:
' BCheckedComboBoxSklady.BindCheckedComboBox(query, "CisloNazov", "Oid", Nothing, Nothing)); the same work as
' SpolFun.BindCheckedComboBox, which other print windows call with the control as first argument.
Partial Public Class bCheckedComboBoxEdit
    Public Sub BindCheckedComboBox(ByVal dataSource As Object, ByVal displayMember As String, ByVal valueMember As String,
                                   Optional ByVal dataMember As String = Nothing, Optional ByVal editObject As Object = Nothing)
        SpolFun.BindCheckedComboBox(Me, dataSource, displayMember, valueMember, dataMember, editObject)
    End Sub
End Class
