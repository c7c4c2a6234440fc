' Deletes payroll item definitions with the given code, first removing one calculation-item record
' that references each, and commits after every delete.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class InicializaciaPam

	Private Sub ZmazaniePolozky(uow As UnitOfWorkEcoSun, lKod As String)

		Dim lExcistujePolozka As tDefiniciaMzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse($"{ NameOf(tDefiniciaMzdovaPolozka.Kod)}=?", lKod))

		' At most five passes, so no more than five definitions sharing the code are removed.
		For i = 5 To 1 Step -1

			If lExcistujePolozka Is Nothing Then Return

			' Only the first matching calculation record is removed in each pass.
			Dim lExcistujePamMzdyVypocetPolozky As tPamMzdyVypocetPolozky = uow.FindObject(Of tPamMzdyVypocetPolozky)(CriteriaOperator.Parse($"MzdovaPolozka.Oid=?", lExcistujePolozka))
			If Not IsNothing(lExcistujePamMzdyVypocetPolozky) Then
				lExcistujePamMzdyVypocetPolozky.VypniReferenciePredDelete()
				lExcistujePamMzdyVypocetPolozky.Delete()
				SqlDataHelper.Pack(GetType(tPamMzdyVypocetPolozky), uow)
				uow.CommitChanges()
			End If

			lExcistujePolozka.VypniReferenciePredDelete()
			lExcistujePolozka.Delete()
			uow.CommitChanges()

			' Re-querying finds the next definition with the same code; if none is left, the next
			' pass returns.
			lExcistujePolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse($"{ NameOf(tDefiniciaMzdovaPolozka.Kod)}=?", lKod))
		Next

	End Sub

End Class
