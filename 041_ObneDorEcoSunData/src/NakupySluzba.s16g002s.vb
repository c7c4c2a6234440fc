Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

' s16g002s: the two members 002's GridKartaSkladova calls (its "Zaviesť nákupy" buttons) that this version lacked.
Partial Public NotInheritable Class NakupySluzba

	''' <summary>
	''' The card has a realized receipt from a supplier (a PE line: the receipts NoveStav turns into purchase lots); a card
	''' with zero stock and no such receipt has nothing to introduce.
	''' </summary>
	Public Shared Function MaExternyPrijem(karta As tKarta) As Boolean
		Dim kartaOid As Guid = karta.Oid
		Return Riadky(Of tPolFS)(karta.Uow, New XPQuery(Of tPolFS)(karta.Uow).Where(Function(p) p.SkladKarta.Oid = kartaOid AndAlso p.DokladFS.DL)).
			Any(Function(p) p.Prijem_mj > 0D AndAlso p.DokladFS.Tpoh = eTpoh.PE)
	End Function

	''' <summary>
	''' Introduces the card's purchases from this year's movements: the stock before the year's later realized lines becomes
	''' the marked opening lot at the year's start (as ZavedPociatocny does with the whole stock), then those lines are
	''' synchronized in date order, so receipts become purchase lots and issues draw on them. Lines of the first day stay in
	''' the opening lot (lines up to NakupyOd are its history).
	''' </summary>
	Public Shared Sub ZavedZHistorie(karta As tKarta, datum As Date)
		Dim uow As UnitOfWorkEcoSun = karta.Uow
		If Not Zapnute(uow) Then Throw New ExceptionValidaciaCommit("Evidencia nákupov je vypnutá.")
		If karta.NakupyInicializovane Then Throw New ExceptionValidaciaCommit("Nákupy karty sú už zavedené.")
		Dim zaciatok As Date = uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Date
		Dim kartaOid As Guid = karta.Oid
		Dim polozky As List(Of tPolFS) = Riadky(Of tPolFS)(uow, New XPQuery(Of tPolFS)(uow).Where(Function(p) p.SkladKarta.Oid = kartaOid AndAlso p.DokladFS.DL)).
			Where(Function(p) p.DokladFS.Datum.Date > zaciatok AndAlso p.DokladFS.Datum.Date <= datum.Date).
			OrderBy(Function(p) p.DokladFS.Datum).ToList()
		Dotkni(karta)
		Dim stav As Decimal = karta.Stav - polozky.Sum(Function(p) p.Prijem_mj - p.Vydaj_mj)
		If stav <> 0D Then
			Dim nakup As New tKartaStavNakup(uow) With {
				.Karta = karta, .NakupOid = Guid.NewGuid(), .DatumNakupu = zaciatok, .DatumDostupnosti = zaciatok, .ZdrojRok = Rok(uow),
				.DruhPovodu = If(stav < 0D, eDruhPovoduNakupu.NepokrytyPociatocny, eDruhPovoduNakupu.Pociatocny),
				.PociatocnyStav_mj = stav, .ZdrojPopis = "Počiatočný stav " & zaciatok.ToShortDateString()}
			Povol(nakup)
			karta.NakupyPociatocnyNakupOid = nakup.Oid
		End If
		karta.NakupyInicializovane = True
		karta.NakupyOd = zaciatok
		For Each pol As tPolFS In polozky
			SynchronizujPolozku(pol, JeRealizovanyDoklad(pol.DokladFS), pol.DokladFS.Datum, pol.DokladFS.Organizacia)
		Next
	End Sub

End Class
