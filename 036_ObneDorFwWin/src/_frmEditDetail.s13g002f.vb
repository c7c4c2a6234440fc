''' <summary>
''' s13g002f: the search lookup over a query in the form that names the row type first (002's EditPol, EditMJPV,
''' EditPolVIZamena, EditDeleniePol call it so); the query already holds its type, so the binding is the one without it.
''' </summary>
Partial Public Class _frmEditDetail
    Public Sub BindSearchLookUpEditLinq(ByVal lLookUpEdit As Object, ByVal lTyp As Type, ByVal lDisplayMember As String, ByVal lQuery As Object, ByVal lDataMember As String,
                                        ByVal lStlpce As String(), Optional ByVal lSirkaPopup As Integer = 0, Optional ByVal lSirkaPopupOkna As Integer = 0)
        BindSearchLookUpEditLinq(lLookUpEdit, lDisplayMember, lQuery, lDataMember, lStlpce, lSirkaPopup, lSirkaPopupOkna)
    End Sub
End Class

''' <summary>s13g002f: a label showing a member of the edited object (002's EditPol: the quantity in further units).</summary>
Partial Public Class _frmEditDetail
    Public Sub BindXpoLabel(ByVal ctrl As Control, ByVal vlastnost As String)
        Naviaz(ctrl, "Text", vlastnost)
    End Sub
End Class
