Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Partial Public Class _frmEditDetail
    ''' <summary>
    ''' s15 g012h: a lookup over a view (GetView) bound to a reference member ("X!", the record itself): the view lists the
    ''' key, the shown member and columns (a view made by GetView has no columns), a row's value is its key, and the binding
    ''' gives the edited object the record of that key (012 EditUctZav's statement definition).
    ''' </summary>
    Private Sub NaviazViewNaObjekt(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lView As Object, ByVal lStlpce As String())
        Dim view = TryCast(lView, XPView)
        Dim edit = TryCast(lLookUpEdit, LookUpEditBase)
        If view Is Nothing OrElse edit Is Nothing OrElse edit.DataBindings.Count = 0 OrElse view.ObjectClassInfo?.KeyProperty Is Nothing Then Return
        Dim kluc = view.ObjectClassInfo.KeyProperty.Name
        If view.Properties.Count = 0 Then
            For Each clen In New String() {kluc, lDisplayMember}.Concat(If(lStlpce, New String() {})).Select(Function(x) x.TrimStart("$"c)).Distinct()
                view.AddProperty(clen, clen)
            Next
        End If
        edit.Properties.ValueMember = kluc
        Dim b = edit.DataBindings(0)
        AddHandler b.Format, Sub(s, e) If TypeOf e.Value Is XPObjectObneDor Then e.Value = view.Session.GetKeyValue(e.Value)
        AddHandler b.Parse, Sub(s, e) e.Value = If(DataSpolFun.MaHodnotu(e.Value), EditObject.Session.GetObjectByKey(view.ObjectClassInfo, e.Value), Nothing)
        ' The framework's lookup also holds the record of its key (EditValueObject, which its EditValueChanged loads before
        ' the form's handlers read it), as for its query lookups.
        Dim zaklad = TryCast(lLookUpEdit, bLookUpEditBase)
        If zaklad IsNot Nothing Then zaklad.jeLinq = True : zaklad.EditValueObjectType = view.ObjectClassInfo.ClassType
    End Sub
End Class
