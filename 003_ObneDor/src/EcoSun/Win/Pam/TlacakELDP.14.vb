' Reacts to a change in the month checked combo by ticking, in the employment-relationship checked
' combo, each relationship that ended in a checked month of the application's current year.
' Relationships come from tPamPracovnyPomer joined with dcx_pmv rows for that year, and are
' matched to items by their number text. Items are only ever checked here, never cleared.
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

    Private Sub CheckedComboBoxEditMesiac_EditValueChanged(sender As System.Object, e As EventArgs) Handles CheckedComboBoxEditMesiac.EditValueChanged
        ' Nothing happens unless the tree's parent index is 1301.
        If Me.oTlacakTree.ParentIndex <> 1301 Then Exit Sub

        If Uow IsNot Nothing Then

            Dim bkt As Integer = CType(CType(Uow, Fw.Data.UnitOfWorkSun).AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger
            Dim bkt2 As String = String.Empty
            Dim dcx_pravo = New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tPamPracovnyPomer)(Uow)

            For Each bko As DevExpress.XtraEditors.Controls.CheckedListBoxItem In CheckedComboBoxEditMesiac.Properties.Items
                ' Any nonzero CheckState passes, so Indeterminate counts the same as Checked.
                If CInt(bko.CheckState) Then

                    Dim query2 = (From a In dcx_pravo Join mvyp In dcx_pmv On a.Oid Equals mvyp.PracPomer.Oid
                                    Where mvyp.Rok = bkt AndAlso a.Koniec.HasValue AndAlso a.Koniec.Value.Month = CInt(bko.Value)
                                    Order By a.Zamestnanec.Priezvisko, a.Zamestnanec.Meno, a.Cislo, a.Koniec, a.Oid
                                  Select New ObneDor.EcoSun.Data.ZozZamestnancov With {.PriezviskoMenoTitul = a.Zamestnanec.PriezviskoMenoTitul, .Cislo = a.Cislo, .Oid = a.Oid, .Koniec = a.Koniec.Value}).Distinct.ToList

                    Dim dx2a As String = String.Empty
                    For Each q2 In query2
                        dx2a = q2.Cislo.ToString
                        For Each it As DevExpress.XtraEditors.Controls.CheckedListBoxItem In CheckedComboBoxEditPracovnyPomer.Properties.Items
                            ' Takes the text after the last space, so "Novak Jan 123" gives "123";
                            ' with no space, the whole value is used.
                            Dim cisFromItems As String = it.Value.ToString.Substring(it.Value.ToString.LastIndexOf(" ") + 1)
                            If dx2a = cisFromItems Then
                                it.CheckState = CheckState.Checked
                                ' Only the first item with a matching number is checked.
                                Exit For
                            End If
                        Next
                    Next
                End If
            Next
        End If
    End Sub

End Class
End Namespace
