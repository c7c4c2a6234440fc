' Tracks stock by purchase and lets users reserve purchase quantities for customers, keeping each
' purchase's Rezervovane_mj total in step with its reservations. OverKartu decides whether a
' card's purchase tracking may start or accept a document date. Availability comes from
' time-ordered movements: a quantity counts as free only if no later balance would drop below it.
' Public reservation methods check rights with OverPravo, call Povol on the reservation and its
' purchase, and record new, changed or deleted reservations in the per-unit-of-work Kontekst. A
' separate guard saves a receipt flag before fiscal printing, so an unconfirmed earlier print
' blocks the next one.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Partial Public NotInheritable Class NakupySluzba

	''' <summary>
	''' Right checked before creating or changing a reservation when no other user owns it.
	''' </summary>
	Public Const PravoRezervovat As String = "FENREVEL_NakupyRezervovat"
	''' <summary>
	''' Right needed instead when the reservation's Obchodnik is a user other than the current one.
	''' </summary>
	Public Const PravoUvolnitCudziu As String = "FENREVEL_NakupyUvolnitCudziu"

	''' <summary>
	''' Quantity that can be taken at datum without making any later balance negative. Example: +10
	''' on day 1, -4 on day 3, +5 on day 5, -8 on day 6, asked at day 2: the balance is 10, then 6,
	''' 11 and 3, so the minimum and the result are 3. A negative minimum gives 0.
	''' </summary>
	Private Shared Function FyzickyDostupneKDatumu(nakup As tKartaStavNakup, datum As DateTime) As Decimal
		Dim pohyby As List(Of CasovyPohybNakupu) = CasovePohyby(nakup, False)
		Dim stav As Decimal = pohyby.Where(Function(p) p.Datum <= datum).Sum(Function(p) p.Mnozstvo)
		Dim minStav As Decimal = stav
		' Movements on the same date are netted before the minimum is taken, so the order within
		' one day does not matter.
		For Each g In pohyby.Where(Function(p) p.Datum > datum).GroupBy(Function(p) p.Datum).OrderBy(Function(p) p.Key)
			stav = (stav + g.Sum(Function(p) p.Mnozstvo))
			minStav = Math.Min(minStav, stav)
		Next
		FyzickyDostupneKDatumu = Math.Max(0D, minStav)
	End Function

	''' <summary>
	''' Lowest running balance over all movement dates, starting from zero. Example: +5 then -2
	''' gives 5 and then 3, so 3. A purchase with no movements gives 0, not Decimal.MaxValue.
	''' </summary>
	Private Shared Function NajmensiHistorickyStav(nakup As tKartaStavNakup, Optional bezVyrovnania As Boolean = False) As Decimal
		Dim stav As Decimal = 0
		Dim minStav As Decimal = Decimal.MaxValue
		For Each g In CasovePohyby(nakup, bezVyrovnania).GroupBy(Function(p) p.Datum).OrderBy(Function(p) p.Key)
			stav = (stav + g.Sum(Function(p) p.Mnozstvo))
			minStav = Math.Min(minStav, stav)
		Next
		NajmensiHistorickyStav = If(minStav = Decimal.MaxValue, 0D, minStav)
	End Function

	Private Shared Function Pohyby(pol As tPol) As List(Of tPolFsNakup)
		Dim uow = pol.Uow
		Dim polId = pol.Oid
		' The query filters by Oid, and the second Where then keeps only rows whose reference is
		' the same object instance as pol.
		Pohyby = Riadky(Of tPolFsNakup)(uow, From x In New XPQuery(Of tPolFsNakup)(pol.Uow) Where x.PolFS.Oid = polId OrElse x.PolParagon.Oid = polId).Where(Function(x) x.PolFS Is pol OrElse x.PolParagon Is pol).ToList()
	End Function

	''' <summary>
	''' Gate run before a card's purchases change: it starts tracking on first use and rejects dates
	''' before NakupyOd.
	''' </summary>
	Private Shared Sub OverKartu(karta As tKarta, datum As DateTime)
		If karta.Katalog.Charakter = eCharakterKarty.Neskladová Then
			Exit Sub
		End If
		If karta.NakupyPrenosRozpracovany Then
			Throw New ExceptionValidaciaCommit("Dokončite rozpracovanú ročnú aktualizáciu nákupov tejto karty.")
		End If
		' An initialized card whose tracking starts before the current application year has not
		' been carried over yet.
		If karta.NakupyInicializovane AndAlso karta.NakupyOd.Date < karta.Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Date Then
			Throw New ExceptionValidaciaCommit("Nákupy karty ešte neboli pripravené pre tento rok. Dokončite ročnú aktualizáciu.")
		End If
		Dotkni(karta)
		If Not karta.NakupyInicializovane Then
			' GetOldValue uses the values from before the pending edits, so the check applies to
			' the stored balance, not to the change being saved.
			Dim zostatok As Decimal = CDec(karta.GetOldValue(NameOf(karta.Stav12), 0D)) - CDec(karta.GetOldValue(NameOf(karta.VydajDenny), 0D))
			If zostatok <> 0 Then
				Throw New ExceptionValidaciaCommit("Na karte najprv zaveďte nákupné zostatky.")
			End If
			If MaSkladovuHistoriu(karta) Then
				Throw New ExceptionValidaciaCommit("Nulová karta má skladovú históriu. Pred novým pohybom alebo množstevnou opravou riadene zaveďte nákupy.")
			End If
			' Tracking may start only on a card with a zero prior balance and no stock history,
			' and it starts on this document's date, so the check below passes the first time.
			karta.NakupyInicializovane = True
			karta.NakupyOd = datum.Date
		End If
		If datum.Date < karta.NakupyOd.Date Then
			Throw New ExceptionValidaciaCommit("Doklad pred začiatkom evidencie nákupov nemožno meniť; použite riadené zosúladenie.")
		End If
	End Sub

	''' <summary>
	''' Pre-save check over both the new and the previous card of each item, so moving an item
	''' between cards checks both cards. Unlike OverKartu, it uses the current Stav.
	''' </summary>
	Public Shared Sub PripravDoklad(doklad As tDokladFS)
		If Not Zapnute(doklad.Uow) Then
			Exit Sub
		End If
		For Each p As tPolFS In doklad.Polozky.OfType(Of tPolFS)()
			For Each karta In {p.SkladKarta, p.SkladKartaPred}.Where(Function(x) x IsNot Nothing).Distinct()
				If karta.Katalog.Charakter = eCharakterKarty.Neskladová Then
					Continue For
				End If
				If Not karta.NakupyInicializovane AndAlso karta.Stav <> 0 Then
					Throw New ExceptionValidaciaCommit("Na karte najprv zaveďte nákupné zostatky.")
				End If
				' Editing an item whose historical content is unchanged is allowed even on a card
				' with history.
				If Not karta.NakupyInicializovane AndAlso Not NezmenenyHistorickyObsah(p, doklad.DL, doklad.Datum) AndAlso MaSkladovuHistoriu(karta) Then
					Throw New ExceptionValidaciaCommit("Nulová karta má skladovú históriu. Najprv riadene zaveďte nákupy.")
				End If
			Next
		Next
	End Sub

	''' <summary>
	''' The order matters: expired reservations are released and the opening deficit is settled
	''' before availability is measured, so the freed quantity counts toward the new reservation.
	''' </summary>
	Private Shared Sub OverRezervovanie(nakup As tKartaStavNakup, mnozstvo As Decimal)
		Dim uow As UnitOfWorkEcoSun = nakup.Uow
		OverPravo(uow, PravoRezervovat)
		If Not Zapnute(uow) Then
			Throw New ExceptionValidaciaCommit("Evidencia nákupov je vypnutá.")
		End If
		If nakup.DruhPovodu = eDruhPovoduNakupu.NepokrytyPociatocny Then
			Throw New ExceptionValidaciaCommit("Nepokrytý počiatočný výdaj nie je rezervovateľný nákup.")
		End If
		OverKartu(nakup.Karta, Date.Today)
		VyrovnajPociatocnyDeficit(nakup.Karta, False)
		UvolniExpirovane(nakup.Karta)
		If mnozstvo > DostupneKDatumu(nakup, Date.Today) Then
			Throw New ExceptionValidaciaCommit("Na nákupe nie je dostatok voľného množstva pre rezerváciu.")
		End If
		If nakup.DatumDostupnosti.Date > Date.Today Then
			Throw New ExceptionValidaciaCommit("Nákup zatiaľ nie je dostupný.")
		End If
	End Sub

	Private Shared Sub ZapisNovuRezervaciu(rezervacia As tRezervaciaNakupu)
		Povol(rezervacia)
		Povol(rezervacia.Nakup)
		rezervacia.Nakup.Rezervovane_mj += rezervacia.Rezervovane_mj
		' Records the quantity this code wrote for the reservation, keyed by Oid, in the
		' unit-of-work context.
		Kontekst(rezervacia.Uow).ZapisaneMnozstvaRezervacii(rezervacia.Oid) = rezervacia.Rezervovane_mj
	End Sub

	Public Shared Function Rezervuj(nakup As tKartaStavNakup, zakaznik As tOrganizacia, mnozstvo As Decimal, platnostDo As Date, poznamka As String, Optional objednavka As tPolOPF = Nothing, Optional skupina As Guid = Nothing) As tRezervaciaNakupu
		' Runs before the object is built, so a refused reservation creates no tRezervaciaNakupu.
		OverRezervovanie(nakup, mnozstvo)
		Dim uow = nakup.Uow
		Rezervuj = _
			New tRezervaciaNakupu(uow) With {
				.Nakup = nakup,
				.Organizacia = zakaznik,
				.Rezervovane_mj = mnozstvo,
				.DatumRezervacie = Date.Now,
				.PlatnostDo = platnostDo,
				.Poznamka = poznamka,
				.Obchodnik = uow.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(uow),
				.PolozkaOPF = objednavka,
				.SkupinaOid = If(skupina = Nothing, Guid.NewGuid(), skupina)
			}
		ZapisNovuRezervaciu(Rezervuj)
	End Function

	''' <summary>
	''' Overload for a reservation that is already built; it runs the same checks and posts its
	''' quantity.
	''' </summary>
	Public Shared Sub Rezervuj(rezervacia As tRezervaciaNakupu)
		OverRezervovanie(rezervacia.Nakup, rezervacia.Rezervovane_mj)
		ZapisNovuRezervaciu(rezervacia)
	End Sub

	Private Shared Sub ZapisZmenuRezervacie(rezervacia As tRezervaciaNakupu, mnozstvo As Decimal, povodneMnozstvo As Decimal)
		Dim uow = rezervacia.Uow
		OverPravo(uow, If(rezervacia.Obchodnik IsNot Nothing AndAlso rezervacia.Obchodnik.Oid <> uow.AplikaciaDataEcoSun.AktualnyUzivatel?.Oid, PravoUvolnitCudziu, PravoRezervovat))
		If Not Zapnute(uow) Then
			Throw New ExceptionValidaciaCommit("Evidencia nákupov je vypnutá.")
		End If
		Dim delta = mnozstvo - povodneMnozstvo
		' Only an increase is checked against availability. Example: going from 5 to 8 needs 3
		' free, while a decrease always passes.
		If delta > DostupneKDatumu(rezervacia.Nakup, Date.Today) Then
			Throw New ExceptionValidaciaCommit("Na nákupe nie je dostatok voľného množstva pre zmenu rezervácie.")
		End If
		Dotkni(rezervacia.Nakup.Karta)
		Povol(rezervacia)
		Povol(rezervacia.Nakup)
		rezervacia.Nakup.Rezervovane_mj += delta
		Kontekst(uow).ZapisaneMnozstvaRezervacii(rezervacia.Oid) = mnozstvo
	End Sub

	Public Shared Sub UpravRezervaciu(rezervacia As tRezervaciaNakupu, zakaznik As tOrganizacia, mnozstvo As Decimal, platnostDo As Date, poznamka As String, Optional objednavka As tPolOPF = Nothing)
		' Called before the fields are set, so a failed check leaves the reservation unchanged,
		' and the old quantity is still in Rezervovane_mj.
		ZapisZmenuRezervacie(rezervacia, mnozstvo, rezervacia.Rezervovane_mj)
		rezervacia.Organizacia = zakaznik
		rezervacia.Rezervovane_mj = mnozstvo
		rezervacia.PlatnostDo = platnostDo
		rezervacia.Poznamka = poznamka
		rezervacia.PolozkaOPF = objednavka
	End Sub

	''' <summary>
	''' For a reservation whose Rezervovane_mj was already edited; the caller passes the quantity it
	''' had before.
	''' </summary>
	Public Shared Sub UpravRezervaciu(rezervacia As tRezervaciaNakupu, povodneMnozstvo As Decimal)
		ZapisZmenuRezervacie(rezervacia, rezervacia.Rezervovane_mj, povodneMnozstvo)
	End Sub

	Public Shared Sub VymazRezervaciu(rezervacia As tRezervaciaNakupu)
		Dim uow = rezervacia.Uow
		OverPravo(uow, If(rezervacia.Obchodnik IsNot Nothing AndAlso rezervacia.Obchodnik.Oid <> uow.AplikaciaDataEcoSun.AktualnyUzivatel?.Oid, PravoUvolnitCudziu, PravoRezervovat))
		' Only reservations with no history in any tracked field may be deleted; the others must
		' be released instead.
		If rezervacia.PociatocnyZostatok_mj <> 0 OrElse rezervacia.Cerpane_mj <> 0 OrElse rezervacia.Uvolnene_mj <> 0 OrElse rezervacia.Narusene_mj <> 0 OrElse rezervacia.PrenesenaZRoka <> 0 OrElse rezervacia.PrenesenaDoRoka <> 0 OrElse rezervacia.PrenesenyZostatok_mj <> 0 Then
			Throw New ExceptionValidaciaCommit("Rezerváciu s históriou nemožno vymazať. Zostávajúce množstvo uvoľnite.")
		End If
		Dim rezervaciaId = rezervacia.Oid
		If (From p In New XPQuery(Of tPolFsNakup)(uow) Where p.Rezervacia.Oid = rezervaciaId).Any() Then
			Throw New ExceptionValidaciaCommit("Rezerváciu s naviazaným čerpaním nemožno vymazať.")
		End If
		Dotkni(rezervacia.Nakup.Karta)
		Povol(rezervacia)
		Povol(rezervacia.Nakup)
		' Only the remaining quantity comes off the purchase total.
		rezervacia.Nakup.Rezervovane_mj -= rezervacia.Zostatok_mj
		' The id is added to PovoleneVymazanie before Delete is called.
		Kontekst(uow).PovoleneVymazanie.Add(rezervacia.Oid)
		rezervacia.Delete()
	End Sub

	''' <summary>
	''' The default of -1 releases the whole remaining quantity.
	''' </summary>
	Public Shared Sub Uvolni(rezervacia As tRezervaciaNakupu, Optional mnozstvo As Decimal = -1)
		Dim uow = rezervacia.Uow
		OverPravo(uow, If(rezervacia.Obchodnik IsNot Nothing AndAlso rezervacia.Obchodnik.Oid <> uow.AplikaciaDataEcoSun.AktualnyUzivatel?.Oid, PravoUvolnitCudziu, PravoRezervovat))
		UvolniCore(rezervacia, If(mnozstvo = -1, rezervacia.Zostatok_mj, mnozstvo))
	End Sub

	Private Shared Sub UvolniCore(r As tRezervaciaNakupu, mnozstvo As Decimal)
		' The amount must be between 0 and the remaining quantity. Zero is accepted and changes no
		' quantity.
		If mnozstvo < 0 OrElse mnozstvo > r.Zostatok_mj Then
			Throw New ExceptionValidaciaCommit("Neplatné množstvo alebo rok uvoľnenia rezervácie.")
		End If
		Dotkni(r.Nakup.Karta)
		Povol(r)
		Povol(r.Nakup)
		r.Uvolnene_mj += mnozstvo
		r.Nakup.Rezervovane_mj -= mnozstvo
	End Sub

	Private Shared Function JePlatnaRezervacia(rezervacia As tRezervaciaNakupu, datum As Date) As Boolean
		' An unset PlatnostDo never expires. Otherwise the reservation stays valid through the
		' whole PlatnostDo day.
		Return rezervacia.PlatnostDo = Nothing OrElse rezervacia.PlatnostDo.Date >= datum.Date
	End Function

	''' <summary>
	''' Calls UvolniCore directly, so expired reservations are released without a rights check.
	''' </summary>
	Private Shared Sub UvolniExpirovane(karta As tKarta, Optional datumPlatnosti As Date? = Nothing)
		Dim datum = If(datumPlatnosti, Date.Today)
		For Each nakup In Nakupy(karta)
			For Each r In Rezervacie(nakup).Where(Function(x) Not JePlatnaRezervacia(x, datum))
				UvolniCore(r, r.Zostatok_mj)
			Next
		Next
	End Sub

	Public Shared Sub ZavedPociatocny(karta As tKarta, datum As Date)
		ZavedSnapshot(karta, datum)
	End Sub

	Public Shared Function UlozParagon(paragon As tParagon, trening As Boolean, demo As Boolean) As Boolean
		' Training and demo runs report success without saving.
		Return trening OrElse demo OrElse paragon.SaveAndCommit()
	End Function

	Public Shared Sub PredFiskalnouTlacou(paragon As tParagon, trening As Boolean, demo As Boolean)
		If trening OrElse demo OrElse Not Zapnute(paragon.Uow) Then
			Exit Sub
		End If
		If paragon.NakupyFiskalZacaty Then
			Throw New ExceptionValidaciaCommit("Predchádzajúca fiškálna tlač nemá potvrdený výsledok. Najprv overte doklad na fiškálnom zariadení.")
		End If
		' The flag is saved before printing. If an earlier attempt never confirmed its result, the
		' flag is still set and the check above blocks a new print.
		paragon.NakupyFiskalZacaty = True
		Try
			If Not UlozParagon(paragon, False, False) Then
				Throw New ExceptionValidaciaCommit("Pred fiškálnou tlačou sa nepodarilo uložiť paragón.")
			End If
		Catch ex As Exception
			' The catch also covers the exception thrown for a failed save, so any failure clears
			' the flag again.
			paragon.NakupyFiskalZacaty = False
			Throw
		End Try
	End Sub

	''' <summary>
	''' Clears a stuck print flag after the operator confirms that no fiscal document was made.
	''' Closed receipts are refused.
	''' </summary>
	Public Shared Sub PotvrdNevytlacenyParagon(paragon As tParagon)
		If paragon.Stav = "U"c OrElse paragon.DokladUzavierky IsNot Nothing Then
			Throw New ExceptionValidaciaCommit("Uzatvorený paragón nemožno označiť ako nevytlačený.")
		End If
		paragon.NakupyFiskalZacaty = False
		paragon.ServisnaSprava = "Obsluha overila, že predchádzajúci pokus nevytvoril fiškálny doklad."
		If Not paragon.SaveAndCommit() Then
			Throw New ExceptionValidaciaCommit("Potvrdenie nevytlačeného paragónu sa nepodarilo uložiť.")
		End If
	End Sub

End Class
