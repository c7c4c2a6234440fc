Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data

' s14 g003f: 003's print forms (TlacakStatistiky: BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok53, "Riadok53")) bind their
' editors to the edited record as TlacakForm.BindXpoTextEdit does; a member of that name here hides the module's
' SpolFun.BindXpoTextEdit from every print form, so its form (editor, member, collection ...) is passed on as well.
Partial Public Class TlacakBase
    Public Shared Sub BindXpoTextEdit(ByVal lEditObject As XPObjectObneDor, ByVal lTextEdit As TextEdit, ByVal lXpoField As String)
        TlacakForm.BindXpoTextEdit(lEditObject, lTextEdit, lXpoField)
    End Sub

    Public Shared Sub BindXpoTextEdit(ByVal lEdit As Object, ByVal lDataMember As String, ByVal lEditCollection As Object, Optional ByVal lEditObject As Object = Nothing,
                                      Optional ByVal lMaxDlzka As Boolean = True, Optional ByVal bolReadOnly As Boolean = False)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(lEdit, lDataMember, lEditCollection, lEditObject, lMaxDlzka, bolReadOnly)
    End Sub
End Class
