' Records invoices paid at the eCO-sun till as entries in the invoice's saldo. The tenders of a
' paragon or invoice are grouped into a dictionary keyed by tender kind and account.
' FakturaSaldoUhradaHotovostna turns each non-zero group into a payment item and gives the new
' items the cash document number. FakturaSaldoZmenit picks a variant by the AppJU licence flag and
' undoes the unit of work on any error. Both payment paths end in FakturaSaldoPridatPlatidla, and
' the shared PD field is cleared first.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.EntityBase
Imports ObneDor.Fw.WIN.Data

Partial Public Class FiscalEcoSun
    Implements IDisposable

	''' <summary>Aktualizuj zoznam platidiel podla prijatej platby</summary>
	''' <param name="pZoznam">Existujuci zoznam platidiel</param>
	''' <param name="pPlatba">Polozka platby</param>
	''' <param name="pUcetPreHotovost">Ucet pokladnice pre hotovost</param>
	Private Sub ZoznamPlatidielAktualizuj(ByRef pZoznam As Dictionary(Of PlatidloDruhUcet, Decimal),
									   pPlatba As tPlatba, pUcetPreHotovost As tUcetAnalytika)
		Dim mZaznam As PlatidloDruhUcet = Nothing
		Dim mUcet As tUcetAnalytika
		' When this shop setting is true, cash takes the tender's own account; otherwise cash goes
		' to the till account passed in.
		Dim mDovod As Boolean = pPlatba.AplikaciaDataEcoSun.Nastavenia.GlobalShop.UzavierkaNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne
		If pPlatba.Platidlo.DruhPlatidla = eDruhPlatidla.Hotovost AndAlso Not mDovod Then
			mUcet = pUcetPreHotovost
		Else
			mUcet = pPlatba.Platidlo.Ucet
		End If
		For Each mZ In pZoznam
			' The account is compared by reference (Is), not by value, so a key matches only when
			' it holds this same account object.
			If mZ.Key.Druh.Equals(pPlatba.Platidlo.DruhPlatidla) And mZ.Key.Ucet Is mUcet Then
				mZaznam = mZ.Key
				Exit For
			End If
		Next
		' Example: cash payments of 10 and 5 to the same till account give one key holding 15;
		' PohybClenenie comes from the first payment that created the key.
		If mZaznam Is Nothing Then
			pZoznam.Add(New PlatidloDruhUcet With {.Druh = pPlatba.Platidlo.DruhPlatidla,
												   .Ucet = mUcet,
												   .PohybClenenie = pPlatba.Platidlo.PohybClenenie},
						pPlatba.CiastkaMath)
		Else
			pZoznam(mZaznam) += pPlatba.CiastkaMath
		End If
	End Sub

	''' <summary>Saldo faktúry v hotovosti, ktorá bola uhradená v pokladni eCO-sun</summary>
	''' <param name="Hlavicka">Hlavička faktúry</param>
	''' <param name="Paragon">Paragon úhrady</param>
	Public Sub FakturaSaldoUhradaHotovostna(ByVal Hlavicka As tDoklad, ByVal Paragon As tParagon)
		Dim mPoklCislo As Long
		Dim mSP As tSaldoPol
		Dim mPD As tPenaznyDennik
		Dim mPokPol As tPokladnicnyDokladPol
		Dim mPokladnica As tPokladna
		Dim mAgenda As tAgendaPenaznyDennik
		Dim mZoznamPlatidiel As Dictionary(Of PlatidloDruhUcet, Decimal)

		PD = Nothing

		' An empty tender list leaves the saldo untouched.
		mZoznamPlatidiel = VratZoznamPlatidiel(Paragon, True)
		If mZoznamPlatidiel.Count = 0 Then
			Exit Sub
		End If
		Dim mS As tSaldo = Paragon.Uow.FindObjectByOid(Of tSaldo)(Hlavicka.Saldo.Oid, False)
		' Zero-amount items must be allowed for the zero cash item that may be added below.
		mS.PovolNulovePolozky = True
		' Ordering by tender kind adds the items in the same order on every run.
		For Each mP In mZoznamPlatidiel.OrderBy(Function(x) x.Key.Druh)
			If mP.Value <> Decimal.Zero Then
				mSP = VratFakturaSaldoPridatPolozka(Hlavicka, mS, mZoznamPlatidiel, eSaldoPolTyp.Úhrada, mP.Key, mP.Value, True)
				mSP.ParagonOid = Paragon.Oid
				mS.Polozky.Add(mSP)
			End If
		Next
		'Uhrada hotovostou vzdy vynutime do penazneho dennika - preto sa realne nekontroluje hotovost v pokladni
		If mZoznamPlatidiel.Where(Function(x) x.Key.Druh = eDruhPlatidla.Hotovost).Count = 0 Then
			' With AppJU the zero cash item is tied to the money journal agenda, otherwise to the
			' cash register's account; if neither exists, no cash item is added.
			If ADE.Licencie.AppJU Then
				mAgenda = VratPokladnuJU(Hlavicka.Uow, True)
				If mAgenda IsNot Nothing Then
					mSP = VratFakturaSaldoPridatPolozka(Hlavicka, mS, mZoznamPlatidiel, eSaldoPolTyp.Úhrada, New PlatidloDruhUcet With {.Druh = eDruhPlatidla.Hotovost, .PohybClenenie = Nothing}, Decimal.Zero, True)
					mSP.ParagonOid = Paragon.Oid
					mS.Polozky.Add(mSP)
				End If
			Else
				mPokladnica = VratPokladnu(Hlavicka.Uow, True)
				If mPokladnica IsNot Nothing Then
					mSP = VratFakturaSaldoPridatPolozka(Hlavicka, mS, mZoznamPlatidiel, eSaldoPolTyp.Úhrada, New PlatidloDruhUcet With {.Druh = eDruhPlatidla.Hotovost, .Ucet = mPokladnica.Ucet}, Decimal.Zero, True)
					mSP.ParagonOid = Paragon.Oid
					mS.Polozky.Add(mSP)
				End If
			End If
		End If
		' Finds the first new item linked to a money journal or cash document item and takes that
		' document's number; Exit For stops at the first match.
		For Each mItem As tSaldoPol In mS.Polozky
			If ADE.Licencie.AppJU Then
				If mItem.NovyZaznam AndAlso mItem.OidPenaznyDennikPol.IsNotEmpty Then
					mPD = mItem.Uow.FindObject(Of tPenaznyDennik)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(tPenaznyDennik.Oid)} = ?", mItem.OidPenaznyDennikPol))
					If mPD IsNot Nothing AndAlso mPD.DennikDoklad IsNot Nothing Then
						mPoklCislo = mPD.DennikDoklad.CisloDokladu
						Exit For
					End If
				End If
			Else
				If mItem.NovyZaznam AndAlso mItem.OidPokladnicnyDokladPol.IsNotEmpty Then
					mPokPol = mItem.Uow.FindObject(Of tPokladnicnyDokladPol)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(tPokladnicnyDokladPol.Oid)} = ?", mItem.OidPokladnicnyDokladPol))
					If mPokPol IsNot Nothing AndAlso mPokPol.PokladnaDoklad IsNot Nothing Then
						mPoklCislo = mPokPol.PokladnaDoklad.CisloDokladu
						Exit For
					End If
				End If
			End If
		Next
		' If no linked document was found, mPoklCislo stays 0 and the items keep their numbers.
		If mPoklCislo <> 0 Then
			For Each mItem As tSaldoPol In mS.Polozky
				If mItem.NovyZaznam Then mItem.CisloDokladu = mPoklCislo
			Next
		End If
		FakturaSaldoPridatPlatidla(Hlavicka, Paragon, mZoznamPlatidiel)
	End Sub

	''' <summary>Uloz zmenenu FA, ktora bola upravovana v eCO-sun pokladni a vznikol pri nej
	''' synchronizovany paragon</summary>
	''' <param name="Hlavicka">Hlavicka FA</param>
	Public Sub FakturaSaldoZmenit(ByVal Hlavicka As tDokladVE)
		' The unit of work is held here so the Catch block can roll back the same transaction.
		Dim mUow As UnitOfWorkEcoSun = Hlavicka.Uow

		PD = Nothing
		Try
			' For a desiatka invoice with a saldo, the first paragon is checked before the saldo
			' is changed.
			If Hlavicka.JeDesiatka AndAlso Hlavicka.Saldo IsNot Nothing Then
				Dim mPar As tParagon = Hlavicka.Paragony.OfType(Of tParagon).FirstOrDefault
				If mPar IsNot Nothing Then DataSpolfunEcoSun.OverVymazanieSaldPlatidiel(mPar)
			End If
			If ADE.Licencie.AppJU Then
				FakturaSaldoZmenitJU(Hlavicka)
			Else
				FakturaSaldoZmenitPU(Hlavicka)
			End If
			' Throwing inside Try sends this case through the rollback as well.
			If mUow.Nemazat Then Throw New ChangeForbidden(Hlavicka, mUow.TextNemozemMazat)
		Catch
			' Rolls back, clears PD and rethrows the original exception unchanged.
			mUow.RollbackTransaction()
			PD = Nothing
			Throw
		End Try
	End Sub

	Private Sub FakturaSaldoZmenitPU(hlavicka As tDokladVE)
		Dim mZoznamPlatidiel As Dictionary(Of PlatidloDruhUcet, Decimal)
		Dim mSaldo As tSaldo
		Dim mParagon As tParagon
		Dim mPokladnica As tPokladnicnyDokladPol = Nothing
		Dim mSaldoPlatby As tSaldoPol = Nothing
		Dim mPokladnicaPoznamka As String = String.Empty
		Dim mFilterUhrady As Func(Of KeyValuePair(Of PlatidloDruhUcet, Decimal), Boolean)

		' Works only for a desiatka invoice that has a paragon, a saldo and at least one tender.
		If hlavicka.JeDesiatka = False Then Exit Sub
		mParagon = hlavicka.Paragony.OfType(Of tParagon).FirstOrDefault()
		If mParagon Is Nothing Then Exit Sub

		If hlavicka.Saldo Is Nothing Then Exit Sub
		mZoznamPlatidiel = VratZoznamPlatidiel(hlavicka, False)
		If mZoznamPlatidiel.Count = 0 Then Exit Sub

		hlavicka.Saldo.PovolNulovePolozky = True

		'Oddel polozky na zrusenie (storno) a pokracuj na opravu tych aktualnych
		Dim storno = New List(Of tSaldoPol)
		' Items with no cash document link go to storno; a linked item becomes the payment item,
		' and if several are linked, the last one wins.
		For Each mItem As tSaldoPol In hlavicka.Saldo.Polozky
			If mItem.OidPokladnicnyDokladPol.Equals(Guid.Empty) Then
				storno.Add(mItem)
			Else
				mSaldoPlatby = mItem
				mPokladnica = hlavicka.Uow.FindObjectByOid(Of tPokladnicnyDokladPol)(mItem.OidPokladnicnyDokladPol, False)
			End If
		Next
		' Deletion runs after the loop so the Polozky collection is not changed while it is being
		' walked; ZauctUhr is cleared before each delete.
		For Each mItem In storno
			mItem.ZauctUhr = False
			mItem.Delete()
		Next

		' Without a linked cash item, every tender, cash included, becomes a payment item below.
		If mPokladnica Is Nothing OrElse mSaldoPlatby Is Nothing Then
			'Z nejakeho dovodu spolfun nevytvoril v agende polozku pokladne
			mFilterUhrady = Function(x) True
		Else
			For Each mP In mZoznamPlatidiel.OrderBy(Function(x) x.Key.Druh)
				' Each tender adds one note line, extended with the movement (AppJU) or the
				' account name when one is set.
				If ADE.Licencie.AppJU Then
					If mP.Key.PohybClenenie Is Nothing Then
						mPokladnicaPoznamka &= $"{mP.Key.Druh} = {mP.Value.ToCurrency}{vbCrLf}"
					Else
						mPokladnicaPoznamka &= $"{mP.Key.Druh} (pohyb PD: {mP.Key.PohybClenenie.DruhPohybu}) = {mP.Value.ToCurrency}{vbCrLf}"
					End If
				Else
					If mP.Key.Ucet Is Nothing Then
						mPokladnicaPoznamka &= $"{mP.Key.Druh} = {mP.Value.ToCurrency}{vbCrLf}"
					Else
						mPokladnicaPoznamka &= $"{mP.Key.Druh} (účet: {mP.Key.Ucet.Nazov}) = {mP.Value.ToCurrency}{vbCrLf}"
					End If
				End If
			Next
			If Not mPokladnicaPoznamka.IsEmpty() Then
				' Example: total 50 with cash 30 and card 20 gives a header line, then "Rozpis
				' platidiel:", then one line per tender.
				mPokladnicaPoznamka = $"OASIS doklad celkom: {hlavicka.Celkom.ToCurrency}{vbCrLf}Rozpis platidiel:{vbCrLf}{mPokladnicaPoznamka}"
				mPokladnica.PokladnaDoklad.Poznamka = Text2Rtf(mPokladnicaPoznamka)
			End If
			' The cash document item gets the sum of all cash tenders, for example 30 + 20 = 50
			' for Uhrada, Prijem and PrijemZaklad.
			mSaldoPlatby.Uhrada = mZoznamPlatidiel.Where(Function(x) x.Key.Druh = eDruhPlatidla.Hotovost).Sum(Function(x) x.Value)
			mPokladnica.PovolNulovePolozky = True
			mPokladnica.Prijem = mSaldoPlatby.Uhrada
			mPokladnica.PrijemZaklad = mSaldoPlatby.Uhrada
			' Cash is already carried by the cash document item, so only non-cash tenders get
			' separate payment items.
			mFilterUhrady = Function(x) x.Key.Druh <> eDruhPlatidla.Hotovost
		End If

		'Prevezmi vsetky platidla, ktore sa aktualne objavili, ale este nie su vytvorene
		For Each mP In mZoznamPlatidiel.OrderBy(Function(x) x.Key.Druh)
			' Each non-zero tender adds a charge (Predpis) item, whatever its kind.
			If mP.Value <> Decimal.Zero Then
				hlavicka.Saldo.Polozky.Add(VratFakturaSaldoPridatPolozka(hlavicka, hlavicka.Saldo, mZoznamPlatidiel, eSaldoPolTyp.Predpis, mP.Key, mP.Value, False))
			End If
		Next
		For Each mP In mZoznamPlatidiel.Where(mFilterUhrady).OrderBy(Function(x) x.Key.Druh)
			If mP.Value <> Decimal.Zero Then
				hlavicka.Saldo.Polozky.Add(VratFakturaSaldoPridatPolozka(hlavicka, hlavicka.Saldo, mZoznamPlatidiel, eSaldoPolTyp.Úhrada, mP.Key, mP.Value, False))
			End If
		Next
		' The saldos returned for the paragon are deleted before FakturaSaldoPridatPlatidla runs
		' for the current tender list.
		For Each mSaldo In DataSpolfunEcoSun.VratNorritecPlatidiel(mParagon)
			mSaldo.Delete()
		Next
		FakturaSaldoPridatPlatidla(hlavicka, mParagon, mZoznamPlatidiel)
	End Sub

End Class
