' Code for the accounting journal entry editor, which is one part of the EditDennik form. It looks
' for another journal entry that has the same document type, number and month. If it finds one, it
' asks the user whether to switch to that entry. The ValidujSaldo flag on every item of the
' document is set before validation and cleared before the save. Changing the account or
' organisation lookup refreshes the settings and the saldo button that depend on it.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Pu
    Partial Public Class EditDennik
        Inherits _frmEditDetail


        Private Sub OverDuplicitu()
            ' The Oid<>? condition leaves the entry being edited out of the search, so it can
            ' never match itself as a duplicate.
            Dim lTDennik = CType(EditUnitOfWork.FindObject(Of Data.tDennik)(CriteriaOperator.Parse("DennikDoklad.DruhDokladu.Oid=? and DennikDoklad.CisloDokladu=? and DennikDoklad.ObdobieMesiac=? and Oid<>?", EditObjectPol.DruhDokladu, EditObjectPol.CisloDokladu, EditObjectPol.ObdobieMesiac, EditObjectPol.Oid)), Data.tDennik)
            If (lTDennik IsNot Nothing) Then
                Dim lOtvorit As Boolean
                ' A posted document gets a different question, because continuing means returning
                ' it to the batch before it can be edited.
                If (lTDennik.DennikDoklad.Zauctovane) Then
                    lOtvorit = Info.Yn(String.Format("Účtovný doklad {0} {1} je zaúčtovaný v období {2}", EditObjectPol.DruhDokladu.Druh, EditObjectPol.CisloDokladu, EditObjectPol.ObdobieMesiac), "Vrátiť do dávky a editovať tento doklad?")
                Else
                    lOtvorit = Info.Yn(String.Format("Účtovný doklad {0} {1} je v dávke v období {2}", EditObjectPol.DruhDokladu.Druh, EditObjectPol.CisloDokladu, EditObjectPol.ObdobieMesiac), "Editovať tento doklad?")
                End If
                ' If the user declines, nothing happens and editing of the current entry
                ' continues.
                If (lOtvorit) Then
                    PrepniNaDoklad(lTDennik)
                End If

            End If
        End Sub


        Private Sub BLookUpEditXpcUcet_EditValueObjectChanged(sender As bLookUpEditBase, value As XPObjectObneDor) Handles BLookUpEditXpcUcet.EditValueObjectChanged

            ' Runs whenever the account lookup resolves to a different object, so the derived
            ' settings always follow the selected account.
            NastavHsPodlaUctu(True)

        End Sub

        Private Sub EditDennik_BeforeValidate() Handles Me.BeforeValidate
            Dim lTDennikBd As Data.tDennik
            ' Every item is flagged for saldo checking here and unflagged again in
            ' BeforeEditObjectSave, so the check applies only between validation and the save.
            For Each lTDennikBd In EditObjectDoklad.Polozky
                lTDennikBd.ValidujSaldo = True
            Next

        End Sub

        Private Sub EditDennik_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
            Dim lTDennikBd As Data.tDennik
            For Each lTDennikBd In EditObjectDoklad.Polozky
                lTDennikBd.ValidujSaldo = False
            Next

        End Sub

        Private Sub BSearchLookUpOrg_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpOrg.EditValueChanged
            ' Re-evaluates the saldo button after each organisation change.
            NastavBtnSaldo()
        End Sub

        Public Delegate Sub InvokeDelegate()
    End Class

End Namespace
