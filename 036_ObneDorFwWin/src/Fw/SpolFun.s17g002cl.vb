Imports System.Runtime.CompilerServices
Imports DevExpress.XtraEditors

''' <summary>s17g002cl: the binding helpers called as the editor's own members (002 TlacakKatalog: Edit.BindCheckedComboBox(...),
''' Edit.BindImageComboBoxEditEnum(...)); they hand on to the module's helpers.</summary>
Partial Public Module SpolFun

    <Extension>
    Public Sub BindCheckedComboBox(ByVal lEdit As bCheckedComboBoxEdit, ByVal lDataSource As Object, ByVal lDisplayMember As String, ByVal lValueMember As String,
                                   Optional ByVal lDataMember As String = Nothing, Optional ByVal lEditObject As Object = Nothing)
        BindCheckedComboBox(CType(lEdit, CheckedComboBoxEdit), lDataSource, lDisplayMember, lValueMember, lDataMember, lEditObject)
    End Sub

    <Extension>
    Public Sub BindImageComboBoxEditEnum(ByVal lEdit As ImageComboBoxEdit, ByVal lTypEnum As Type, Optional ByVal lDataMember As String = Nothing,
                                         Optional ByVal lEditObject As Object = Nothing, Optional ByVal lPridatPrazdny As Boolean = False)
        BindImageComboBoxEditEnum(CObj(lEdit), lTypEnum, lDataMember, lEditObject, lPridatPrazdny)
    End Sub

End Module
