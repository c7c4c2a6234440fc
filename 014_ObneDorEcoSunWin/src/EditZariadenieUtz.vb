Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Public Class EditZariadenieUtz


    ''' <summary>
    ''' Only a nonzero kind changes the list filter. Kind 0 leaves the previous criteria in place,
    ''' and an empty kind removes the filter.
    ''' </summary>
    Public Shared Sub NastavFilterPodlaDruhuUtz(LookUp As bLookUpEditXno, LookUpDruhUtz As bImageComboBoxEdit)

        ' Ak ešte nie je naplnené DataSource, nenastavujeme nič
        If IsNothing(CType(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource) Then Exit Sub
        Dim lDruh As EnumDruhUTZ

        ' Ak je vybraný druh UTZ, nastavíme OPath pre LookUp podľa zvoleného druhu
        If DataSpolFun.MaHodnotu(LookUpDruhUtz.EditValue) Then
            lDruh = CInt(LookUpDruhUtz.EditValue)
            If lDruh <> 0 Then
                ' The kind is compared by the enum's string form, not its number.
                CType(CType(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun).Criteria = CriteriaOperator.Parse("DruhUtz = ?", lDruh.ToString)

                ' Ak editujeme už existujúci objekt a zmenil sa druh utz, vyprázdnime zvolené zariadenie
                If DataSpolFun.MaHodnotu(LookUp.EditValue) AndAlso LookUp.EditValue.DruhUtz <> lDruh Then LookUp.EditValue = Nothing

            End If

        Else
            ' With no kind chosen, every item of the collection is offered again.
            CType(CType(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun).Criteria = Nothing

        End If
    End Sub
    ' Metoda slúži na automatické nastavenie dát v formulároch EditZariadeneUtz z nadradených zariadení
    Public Shared Sub SetFieldFromParent(ParentObj As XPObjectObneDor, EditObj As XPObjectObneDor, FieldName As String, FieldControl As Windows.Forms.Control, bEnabled As Boolean)

        Dim lOid As Object = Nothing

        ' Without a parent, neither the record nor the control is touched.
        If ParentObj Is Nothing Then Exit Sub

        ' A lookup control gets the parent's own Oid rather than the named field, and its Enabled
        ' state is left as is.
        If TypeOf FieldControl Is bLookUpEditXno Then

            lOid = ParentObj.Oid

            Dim eLookUp As ObneDor.Fw.Win.bLookUpEditXno = CType(FieldControl, ObneDor.Fw.Win.bLookUpEditXno)

            eLookUp.EditValue = lOid

        Else

            lOid = ParentObj.GetMemberValue(FieldName)

            ' An empty parent value leaves the record and the control's Enabled state unchanged.
            If lOid IsNot Nothing Then

                EditObj.SetMemberValue(FieldName, lOid)
                FieldControl.Enabled = bEnabled

            End If

        End If


    End Sub

End Class
