Imports System.Runtime.CompilerServices

' s17g002pb: the checked-combo binding called on the control (002 TlacakStatistika, TlacakKatalog:
' BCheckedComboBoxSklady.BindCheckedComboBox(query, "CisloNazov", "Oid", Nothing, Nothing)); the same work as
' SpolFun.BindCheckedComboBox, which other print windows call with the control as first argument.
Public Module ExtensionsControlBind
    <Extension()>
    Public Sub BindCheckedComboBox(ByVal control As bCheckedComboBoxEdit, ByVal dataSource As Object, ByVal displayMember As String, ByVal valueMember As String,
                                   Optional ByVal dataMember As String = Nothing, Optional ByVal editObject As Object = Nothing)
        SpolFun.BindCheckedComboBox(control, dataSource, displayMember, valueMember, dataMember, editObject)
    End Sub
End Module
