' Sums the amounts already recorded in payment-order items for one employment, month, year and
' payment kind, and refreshes the displayed values when the checkbox changes.
Imports ObneDor.SelneRix.Win.Pu
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.SF
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrevodnyPrikaz
    Inherits TlacakSelneRix

    Private Function GetUhradeneFinPrisp(in_PracPomerOid As Guid, lMesiac As Integer, lRok As Integer, lDruhPamUhrady As enumDruhPamUhrady, lZoznamStredisk As List(Of Guid), lZoznamBankovychUstavov As List(Of String))

        ' The four values bind in order to the four ? placeholders, so the filter matches only
        ' items with this employment, month, year and payment kind.
        Dim TempFilter As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPrikazPolozka.OidPracPomeru)} = ? AND {NameOf(tPrikazPolozka.Mesiac)} = ? AND {NameOf(tPrikazPolozka.Rok)} = ? AND {NameOf(tPrikazPolozka.DruhPamUhrady)} = ?", in_PracPomerOid, lMesiac, lRok, lDruhPamUhrady)
        ' The sum of Ciastka is evaluated in the unit of work over the matching items.
        Dim lResult = CType(Uow.Evaluate(GetType(tPrikazPolozka), CriteriaOperator.Parse($"Sum({NameOf(tPrikazPolozka.Ciastka)})"), TempFilter), Decimal)
        Return lResult

    End Function

    ''' <summary>
    ''' Every toggle of the checkbox recalculates the values for the current selection.
    ''' </summary>
    Private Sub BCheckEditVsetkoPoHS_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditVsetkoPoHS.CheckedChanged
        AktualizujHodnotyPodlaVyberu()
    End Sub

End Class
End Namespace
