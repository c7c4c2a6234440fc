' Written from its callers (tRezervaciaNakupu.vb ValidaciaMnozstvo, tNastaveniaOasisGlobal.vb OnSaving) and the
' service's own bookkeeping (Kontext.ZapisaneMnozstvaRezervacii, written by ZapisNovuRezervaciu/ZapisZmenuRezervacie).
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public NotInheritable Class NakupySluzba

	''' <summary>
	''' How much the reservation grows beyond what its lot already counts in Rezervovane_mj: the quantity the service
	''' recorded for it in this unit of work, else the stored quantity (nothing for a new reservation).
	''' </summary>
	Public Shared Function NavysenieRezervacie(rezervacia As tRezervaciaNakupu) As Decimal
		Dim zapisane As Decimal
		If Not Kontekst(rezervacia.Uow).ZapisaneMnozstvaRezervacii.TryGetValue(rezervacia.Oid, zapisane) Then
			zapisane = If(rezervacia.NovyZaznam, 0D, CDec(rezervacia.GetOldValue(NameOf(rezervacia.Rezervovane_mj), 0D)))
		End If
		Return rezervacia.Rezervovane_mj - zapisane
	End Function

	''' <summary>
	''' Switching purchases on (or moving their first year to this one) needs the lot balances introduced on the cards
	''' first, as the setting's description says: every stock card with stock must have its purchases introduced.
	''' </summary>
	Public Shared Sub OverZmenuNastavenia(nastavenia As tNastaveniaOasisGlobal)
		Dim uow As UnitOfWorkEcoSun = nastavenia.Uow
		If Not nastavenia.EvidovatNakupy OrElse Rok(uow) < nastavenia.NakupyOdRoku Then Exit Sub
		If New XPQuery(Of tKarta)(uow).ToList().Any(Function(k) Not k.NakupyInicializovane AndAlso k.Stav <> 0D AndAlso k.Katalog.Charakter <> eCharakterKarty.Neskladová) Then
			Throw New ExceptionValidaciaCommit("Pred zapnutím evidencie nákupov zaveďte zostatky nákupov na kartách.")
		End If
	End Sub

End Class
