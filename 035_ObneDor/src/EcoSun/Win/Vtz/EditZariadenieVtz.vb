' Shared helpers for an edit form: one combo's kind value decides whether a second combo is
' enabled and shown, and a driving editor's value becomes the Criteria on the XPCollectionSun
' behind a lookup. Each filter routine does nothing when the lookup has no data source. When
' DataSpolFun.MaHodnotu rejects the driving value, the filter routine clears the Criteria.
' Otherwise it sets new Criteria and blanks the lookup's current value if that value no longer
' matches. All members are Shared and keep no state, so callers must invoke them again whenever
' the driving editor changes.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.CtrlUtils
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz

#Region "Helper"

    Public Class EditZariadenieVtz

        Public Shared Function UdajePodlaUmiestnenia(ByVal EditObjectTEZ As Object) As Boolean

            ' CInt turns Nothing into 0, and a value that cannot be converted to an integer throws
            ' InvalidCastException rather than returning False.
            Dim lTypZariadenia As EcoSun.Data.EnumTypCiselnika = CInt(EditObjectTEZ)
            Dim bResult As Boolean = False

            If DataSpolFun.MaHodnotu(lTypZariadenia) Then
                ' Only these two codes give True; any other EnumTypCiselnika member, or a value
                ' MaHodnotu rejects, leaves the result False.
                If lTypZariadenia = Data.EnumTypCiselnika.PobytovyPriestor Or lTypZariadenia = Data.EnumTypCiselnika.MiestoVystupu Then
                    bResult = True
                End If
            End If

            Return bResult

        End Function

        ''' <summary>
        ''' Only EnumDruhVTZ.Elektrické enables the combo and makes its layout item visible; any
        ''' other kind or an empty value disables it and hides the item with LayoutVisibility.Never,
        ''' so disabled and hidden always go together.
        ''' </summary>
        Public Shared Sub NastavTEZPodlaDruhuVtz(ByVal LookUpTEZ As bImageComboBoxEdit, ByVal LookUpDruhVtz As bImageComboBoxEdit, ByVal LayoutTEZ As DevExpress.XtraLayout.LayoutControlItem)
            If DataSpolFun.MaHodnotu(LookUpDruhVtz.EditValue) Then
                Dim lDruhVTZ As EnumDruhVTZ = CInt(LookUpDruhVtz.EditValue)
                If lDruhVTZ = EnumDruhVTZ.Elektrické Then
                    LookUpTEZ.Enabled = True
                    LayoutTEZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Else
                    LookUpTEZ.Enabled = False
                    LayoutTEZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                End If
            Else
                LookUpTEZ.Enabled = False
                LayoutTEZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        End Sub

        Public Shared Sub NastavFilterPodlaDruhuVtz(ByVal LookUp As bLookUpEditXno, ByVal LookUpDruhVtz As bImageComboBoxEdit)
            'Ak ma LookUp datasource, aplikuje sa filter
            If IsNothing(LookUp.Properties.DataSource) Then Exit Sub

            If DataSpolFun.MaHodnotu(LookUpDruhVtz.EditValue) Then
                Dim lDruhVtz As EnumDruhVTZ

                lDruhVtz = CInt(LookUpDruhVtz.EditValue)

                ' A kind of 0 leaves the existing Criteria and the lookup's value untouched,
                ' unlike an empty value, which clears the filter in the Else branch.
                If lDruhVtz <> 0 Then
                    ' The parameter is the enum member's name from ToString, e.g.
                    ' EnumDruhVTZ.Elektrické becomes the text "Elektrické", so DruhVtz is compared
                    ' against that string.
                    DirectCast(LookUp.Properties.DataSource, XPCollectionSun).Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", lDruhVtz.ToString)
                    If DataSpolFun.MaHodnotu(CType(LookUp, DevExpress.XtraEditors.BaseEdit).EditValue) Then
                        'Nastav EditValue na NULL, len ak záznam, ktorý ma nastaveny EditValue neprejde filterom 
                        If CType(LookUp, DevExpress.XtraEditors.BaseEdit).EditValue.DruhVtz <> lDruhVtz Then
                            CType(LookUp, DevExpress.XtraEditors.BaseEdit).EditValue = Nothing
                        End If
                    End If
                End If
            Else
                DirectCast(LookUp.Properties.DataSource, XPCollectionSun).Criteria = Nothing
            End If
        End Sub

        Public Shared Sub NastavFilterPodlaLookUp(ByVal LookUp As bLookUpEditXno, ByVal LookUpMaster As bLookUpEditXno, _
                                               ByVal lCriteria As DevExpress.Data.Filtering.CriteriaOperator, ByVal lEditValue As Object, ByVal lEditValueMaster As Object)

            'Ak ma LookUp datasource, aplikuje sa filter
            If IsNothing(LookUp.Properties.DataSource) Then Exit Sub

            If DataSpolFun.MaHodnotu(CType(LookUpMaster, DevExpress.XtraEditors.BaseEdit).EditValue) Then

                ' When the master displays "-" as its text, nothing changes: the previous Criteria
                ' and the lookup's value both stay as they were.
                If CType(LookUpMaster, DevExpress.XtraEditors.LookUpEdit).Text <> "-" Then
                    DirectCast(LookUp.Properties.DataSource, XPCollectionSun).Criteria = lCriteria

                    If DataSpolFun.MaHodnotu(CType(LookUp, DevExpress.XtraEditors.BaseEdit).EditValue) Then
                        'Nastav EditValue na NULL, len ak záznam, ktorý ma nastaveny EditValue neprejde filterom 
                        'Toto ošetrenie podchytava aj atribut, ktora je medzitým vymazaná (u detailov)
                        If Not IsNothing(lEditValue) AndAlso Not IsDBNull(lEditValue) Then
                            ' The decision uses the two values passed in by the caller, not the
                            ' lookup's own record; Object operands are compared by late binding,
                            ' and when they differ the lookup's value is set to Nothing.
                            If lEditValue <> lEditValueMaster Then

                                CType(LookUp, DevExpress.XtraEditors.BaseEdit).EditValue = Nothing
                            End If
                        End If

                    End If

                End If
            Else
                DirectCast(LookUp.Properties.DataSource, XPCollectionSun).Criteria = Nothing
            End If

        End Sub


        'UNIVERZALNE NIZSIE UVEDENE ;)

        Public Shared Sub SetFieldFromParent(ByVal ParentObj As XPObjectObneDor, _
                                            ByVal EditObj As XPObjectObneDor, _
                                            ByVal FieldName As String, _
                                            ByVal FieldControl As System.Windows.Forms.Control, _
                                            ByVal bEnabled As Boolean)

            Dim tmp As Object = Nothing

            If ParentObj Is Nothing Then
                Exit Sub
            End If

            ' For a lookup control the parent's Oid goes straight into the editor; FieldName,
            ' EditObj and bEnabled are ignored, and the control keeps its current Enabled state.
            If TypeOf FieldControl Is bLookUpEditXno Then
                tmp = ParentObj.Oid
                Dim lookme As bLookUpEditXno = FieldControl
                lookme.EditValue = tmp
            Else
                ' Otherwise the member named FieldName is copied from parent to edit object, and
                ' Enabled is set only when that value is not Nothing; a null parent value changes
                ' neither the object nor the control.
                tmp = ParentObj.GetMemberValue(FieldName)
                If Not (tmp Is Nothing) Then
                    EditObj.SetMemberValue(FieldName, tmp)
                    FieldControl.Enabled = bEnabled
                End If
            End If

        End Sub

        Public Shared Sub NastavFilterPodlaTEZ(ByVal LookUp As bLookUpEditXno, ByVal LookUpTEZ As bImageComboBoxEdit)

            'Ak ma LookUp datasource, aplikuje sa filter
            If IsNothing(LookUp.Properties.DataSource) Then Exit Sub

            If DataSpolFun.MaHodnotu(LookUpTEZ.EditValue) Then
                Dim lTypZariadenia As EnumTypCiselnika

                lTypZariadenia = CInt(LookUpTEZ.EditValue)
                If lTypZariadenia <> 0 Then
                    ' Both conditions must hold: the kind is fixed to EnumDruhVTZ.Elektrické
                    ' whatever other combos say, and the type is passed as the enum member's name
                    ' from ToString.
                    DirectCast(LookUp.Properties.DataSource, XPCollectionSun).Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", EnumDruhVTZ.Elektrické, lTypZariadenia.ToString)
                    If DataSpolFun.MaHodnotu(CType(LookUp, DevExpress.XtraEditors.BaseEdit).EditValue) Then
                        'Nastav EditValue na NULL, len ak záznam, ktorý ma nastaveny EditValue neprejde filterom 
                        If CType(LookUp, DevExpress.XtraEditors.BaseEdit).EditValue.TypZariadeniaElektricke <> lTypZariadenia Then
                            CType(LookUp, DevExpress.XtraEditors.BaseEdit).EditValue = Nothing
                        End If
                    End If
                End If
            Else
                DirectCast(LookUp.Properties.DataSource, XPCollectionSun).Criteria = Nothing
            End If
        End Sub

    End Class

#End Region


End Namespace
