' Cancels open shop receipts and computes which stock purchases and reservations an unsaved issue
' line can draw from. Synchronizing a document or receipt passes each of its items, with a
' realized flag, to SynchronizujPolozku, then passes items already marked deleted in the same unit
' of work to ZrusPolozkuCore. A per-unit-of-work set of document Oids keeps a document from being
' synchronized again while it is still in progress. Availability combines earlier movements, the
' edited line's own selections, the card's purchases and their reservations, giving card-wide
' totals plus per-purchase and per-reservation rows capped by those totals.
Imports ObneDor.Fw.Data

Partial Public NotInheritable Class NakupySluzba
#Region "FENREVEL zrušenie paragónu"
	''' <summary>
	''' Zruší otvorený paragón.
	''' </summary>
	Public Shared Sub ZrusOtvorenyParagon(app As AplikaciaDataEcosun, oid As Guid)
		' The unit of work is disposed on exit, so any throw below leaves the deletion
		' uncommitted.
		Using uow = New UnitOfWorkEcoSun(app)
			Dim paragon = uow.GetObjectByKey(Of tParagon)(oid)
			' A missing receipt is a silent no-op rather than an error.
			If paragon Is Nothing Then Return
			' Cancellation is refused once the receipt is in state U, has a closing document, or
			' has a fiscal print started.
			If paragon.Stav = "U"c OrElse paragon.DokladUzavierky IsNot Nothing OrElse paragon.NakupyFiskalZacaty Then
				Throw New ExceptionValidaciaCommit("Paragón bol uzatvorený alebo má neoverený výsledok fiškálnej tlače; nemožno ho zrušiť.")
			End If
			' Only receipts of origin Shop may be deleted here.
			If paragon.Povod <> tParagon.ePovod.Shop Then
				Throw New ExceptionValidaciaCommit("Paragón z OASIS zrušte cez jeho pôvodný doklad.")
			End If
			paragon.Delete()

			' Validation runs before the commit; on failure its message is thrown and
			' CommitChanges is never reached.
			If Not uow.Validacia(eUowValidacia.FullSync, Nothing, False) Then Throw New ExceptionValidaciaCommit(uow.ValidacnaSprava())
			uow.CommitChanges()
		End Using
	End Sub
#End Region
#Region "Synchronizácia"
#Region "Doklad"
	Public Shared Sub SynchronizujDoklad(doklad As tDokladFS)
		Dim uow = doklad.Uow
		If Not Zapnute(uow) Then Exit Sub
		' The Oid is the key in the in-progress set, so a new document needs a real one; otherwise
		' every new document would share the empty Guid and block the others.
		If doklad.Oid = Nothing Then doklad.Oid = Guid.NewGuid()
		Dim kontextSpracovania = Kontekst(uow)
		' Add returns False when this document is already being processed, so a re-entrant call
		' returns at once; Finally always removes the key so later calls proceed.
		If Not kontextSpracovania.Spracovanie.Add(doklad.Oid) Then Exit Sub
		Try
			Dim jeRealizovany = JeRealizovanyDoklad(doklad)
			' The item list is copied first because synchronizing items can change the collection.
			For Each polozka In doklad.Polozky.OfType(Of tPolFS)().ToList()
				SynchronizujPolozku(polozka, jeRealizovany, doklad.Datum, doklad.Organizacia)
			Next
			' Items marked deleted but still pending save for this document are cancelled
			' separately from the live items.
			For Each polozka In uow.GetObjectsToSave().OfType(Of tPolFS)().
					Where(Function(p) p.DokladFS Is doklad AndAlso p.IsDeleted).ToList()
				ZrusPolozkuCore(polozka)
			Next
		Finally
			kontextSpracovania.Spracovanie.Remove(doklad.Oid)
		End Try
	End Sub

	' Doklad je realizovaný vtedy, ak ho nemožno upraviť alebo vymazať, čiže má doklad začiatok s dátumom dokončenia.
	' V takom prípade rezervácie musia byť dokončené, lebo už nemá zmysel zisťovať dostupnosť a pod.
	Private Shared Function JeRealizovanyDoklad(doklad As tDokladFS) As Boolean
		' Only DL documents can count as realized.
		If Not doklad.DL Then Return False
		' A document is realized unless it is new, runs application logic, and its type has
		' NovyVyraditZoSkladu set.
		If Not (doklad.NovyZaznam AndAlso Not doklad.AplikacnaLogikaVypnuta) OrElse Not If(doklad.Typ?.NovyVyraditZoSkladu, False) Then Return True
		Dim kod = If(doklad.Typ?.TypPohybu?.Kod, 0)
		' Even then it is realized, except a tDokladVI with movement code 253 or a tDokladPI with
		' code 153; e.g. a new VI with code 253 returns False.
		Return Not (TypeOf doklad Is tDokladVI AndAlso kod = 253 OrElse
			TypeOf doklad Is tDokladPI AndAlso kod = 153)
	End Function
#End Region
#Region "Paragón"
	Public Shared Sub SynchronizujParagon(paragon As tParagon)
		Dim uow = paragon.Uow
		' Nothing happens when synchronization is off or the receipt does not change stock.
		If Not Zapnute(uow) OrElse Not paragon.MeniSkladovyStav() Then Exit Sub
		For Each polozka In paragon.Polozky.OfType(Of tParagonPol)().ToList()
			' The realized flag passed on is True while the receipt has no closing document.
			SynchronizujPolozku(polozka, paragon.DokladUzavierky Is Nothing, paragon.Datum, paragon.Organizacia)
		Next

		For Each polozka In uow.GetObjectsToSave().OfType(Of tParagonPol)().
			   Where(Function(p) p.Paragon Is paragon AndAlso p.IsDeleted).ToList()
			ZrusPolozkuCore(polozka)
		Next
	End Sub
#End Region
	''' <summary>
	''' Any line that is not tPolFS is cast to tParagonPol, so another subtype throws
	''' InvalidCastException; the result may be Nothing.
	''' </summary>
	Private Shared Function ZoznamVyberu(pol As tPol) As List(Of NakupnyVyber)
		Dim polFS = TryCast(pol, tPolFS)
		If polFS IsNot Nothing Then
			Return polFS.VyberNakupov
		Else
			Return DirectCast(pol, tParagonPol).VyberNakupov
		End If

	End Function
#End Region
#Region "Vyhľadávanie"
	Public Shared Function DatumVyberuNakupov(pol As tPol) As Date
		' Only the date part is kept, so lines on the same day compare equal.
		Return (If(TypeOf pol Is tPolFS, DirectCast(pol, tPolFS).DokladFS.Datum, DirectCast(pol, tParagonPol).Paragon.Datum)).Date
	End Function

	Public Shared Function MnozstvoVyberuNakupov(pol As tPol) As Decimal
		' Counts positive issues plus negative receipts; Vydaj 5 and Prijem -2 give 7, Vydaj -3
		' and Prijem 4 give 0.
		Return Math.Max(0D, pol.Vydaj_mj) + Math.Max(0D, -pol.Prijem_mj)
	End Function

	Private Shared Function PripravDostupnostVyberu(pol As tPol) As DostupnostVyberu
		' Null, card-less or deleted lines get empty availability.
		If pol Is Nothing OrElse pol.SkladKarta Is Nothing OrElse pol.IsDeleted Then
			Return New DostupnostVyberu()
		End If
		Dim datumVyberu = DatumVyberuNakupov(pol)
		Dim polFs = TryCast(pol, tPolFS)
		' Only movements dated strictly before the selection date are considered.
		Dim pohybovePolozky = Pohyby(pol).Where(Function(p) p.Datum < datumVyberu).ToList()
		Dim polozky = If(polFs IsNot Nothing, polFs.DokladFS.Polozky.OfType(Of tPol)(), DirectCast(pol, tParagonPol).Paragon.Polozky.OfType(Of tPol)())
		Dim upravovanyDokladVyber As New List(Of NakupnyVyber)
		Dim vyberCelkom As Decimal
		Dim vyberMimoNakupov As Decimal
		' Covers the line itself and its packaging lines on the same card and date, excluding any
		' with a receipt quantity.
		For Each polozka As tPol In polozky.Where(Function(p) p.SkladKarta Is pol.SkladKarta AndAlso DatumVyberuNakupov(p) = datumVyberu AndAlso (p Is pol OrElse p.ObalPolozkaBase Is pol) AndAlso
			    p.Prijem_mj = 0D)
			Dim pohybovePolozkyVyberu = Pohyby(polozka).Where(Function(pp) pp.Datum < datumVyberu).ToList()
			Dim mn = MnozstvoVyberuNakupov(polozka)
			' Quantity not yet covered by earlier issues, floored at zero; 10 with earlier issues
			' of 4 gives 6.
			Dim neuzatvorenyMnozstvo = Math.Max(0D, mn - pohybovePolozkyVyberu.Sum(Function(p) p.Vydaj_mj))
			vyberCelkom += neuzatvorenyMnozstvo
			Dim vyberPolozky = ZoznamVyberu(polozka)
			If vyberPolozky Is Nothing Then
				' Nemáme výber nákupov.
				vyberMimoNakupov += neuzatvorenyMnozstvo
			Else
				' Evidujem výber nákupov.
				Dim volneNakupyVeta = vyberPolozky.Where(Function(v) v.RezervaciaOid <> Guid.Empty).Sum(Function(v) v.Mnozstvo)
				Dim uptravovanyDokladNakupyVeta = pohybovePolozkyVyberu.Where(Function(p) p.Rezervacia Is Nothing).Sum(Function(p) p.Vydaj_mj)
				' Quantity neither selected against a reservation nor issued without one counts as
				' outside purchases; 10 minus 6 reserved minus 1 gives 3.
				Dim uptravovanyDokladRezervacieVeta = mn - volneNakupyVeta - uptravovanyDokladNakupyVeta
				vyberMimoNakupov += Math.Max(0D, uptravovanyDokladRezervacieVeta)

				' Each purchase and reservation pair is reduced by what earlier movements already
				' issued from that purchase.
				For Each g In vyberPolozky.GroupBy(Function(v) New With {Key v.NakupOid, Key v.RezervaciaOid})
					Dim nakupPohybyVeta = pohybovePolozkyVyberu.Where(Function(p) If(p.Rezervacia?.Nakup?.Oid, Guid.Empty) = g.Key.NakupOid)
					Dim nakupPohybyRezervaciaVeta = nakupPohybyVeta.Sum(Function(p) p.Vydaj_mj)
					upravovanyDokladVyber.Add(New NakupnyVyber() With {.NakupOid = g.Key.NakupOid, .RezervaciaOid = g.Key.RezervaciaOid,
						.Mnozstvo = Math.Max(0D, g.Sum(Function(v) v.Mnozstvo) - nakupPohybyRezervaciaVeta)})
				Next
			End If
		Next
		Dim karty = Nakupy(pol.SkladKarta)
		' Other reservations are credited back only for a DL document with movement type VE.
		Dim zohladnieRezervacie = polFs IsNot Nothing AndAlso polFs.DokladFS.DL AndAlso polFs.DokladFS.Tpoh = eTpoh.VE
		Dim datumUvolneniaRezervacii = NakupySluzba.DatumUvolneniaRezervacii(polFs, datumVyberu)
		' Only purchases dated on or before the selection date are kept; a duplicate Oid would
		' make ToDictionary throw.
		Dim rezervacieKariet = karty.Where(Function(n) n.DatumNakupu <= datumVyberu).ToDictionary(Function(n) n.Oid, Function(n) Rezervacie(n))
		Dim predanePodRezervaciami = New Dictionary(Of Guid, Decimal)()
		If zohladnieRezervacie Then
			For Each kp In rezervacieKariet
				predanePodRezervaciami(kp.Key) = kp.Value.Where(Function(r) JePlatnaRezervacia(r, datumUvolneniaRezervacii) AndAlso
														 r.DatumRezervacie <= datumVyberu).Sum(Function(r) r.Zostatok_mj)
			Next
		End If
		' Matches movements dated up to the release date whose purchase is later than the
		' selection date; a movement with no purchase uses MinValue and never matches.
		Dim exprNakupy As Func(Of tPolFsNakup, Boolean) = Function(p) p.Datum <= datumUvolneniaRezervacii AndAlso If(p.Nakup?.DatumNakupu, Date.MinValue) > datumVyberu
		' Vždy rátame s rezervovaným množstvom, aj keď sme si pri položke nezvolili výber rezervácií.
		Dim fyzickyDostupneNaKarte = NakupySluzba.FyzickyDostupneNaKarte(pol.SkladKarta, datumVyberu)
		Dim zaviazaneDokladmi = pohybovePolozky.Where(exprNakupy).Sum(Function(p) p.Vydaj_mj)
		' Earlier issues are added back because the card figure already includes them, and the
		' edited lines' own quantities are subtracted.
		Dim dostupnost = New DostupnostVyberu() With {.FyzickeKarty = Math.Max(0D, fyzickyDostupneNaKarte + pohybovePolozky.Sum(Function(p) p.Vydaj_mj) - vyberCelkom),
			.VolneKarty = Math.Max(0D, fyzickyDostupneNaKarte + zaviazaneDokladmi - karty.Sum(Function(n) n.Rezervovane_mj) + predanePodRezervaciami.Sum(Function(k) k.Value) - vyberMimoNakupov)}
		' Strictly earlier purchases only, so a purchase dated on the selection day gets no rows.
		For Each nakup As tKartaStavNakup In karty.Where(Function(n) n.DatumNakupu < datumVyberu)
			Dim nakupPohyby = pohybovePolozky.Where(Function(p) p.Nakup Is nakup).Sum(Function(p) p.Vydaj_mj)
			Dim fyzickyDostupneKDatumu = NakupySluzba.FyzickyDostupneKDatumu(nakup, datumVyberu)
			Dim vyber = upravovanyDokladVyber.Where(Function(v) v.NakupOid = nakup.Oid)
			' Per-purchase physical quantity never exceeds the card-wide physical total.
			Dim fyzickyBezVyberu = Math.Max(0D, Math.Min(dostupnost.FyzickeKarty, fyzickyDostupneKDatumu + nakupPohyby - vyber.Sum(Function(v) v.Mnozstvo)))
			dostupnost.FyzickeNakupov(nakup.Oid) = fyzickyBezVyberu
			Dim nakupZaviazane = pohybovePolozky.Where(Function(p) p.Nakup Is nakup AndAlso exprNakupy(p)).Sum(Function(p) p.Vydaj_mj)
			Dim sumaVyberRezervacie = vyber.Where(Function(v) v.RezervaciaOid = Guid.Empty).Sum(Function(v) v.Mnozstvo)
			Dim rezervacieVDatume As Decimal
			predanePodRezervaciami.TryGetValue(nakup.Oid, rezervacieVDatume)
			Dim volneKartyNeviazane = Math.Min(nakup.Volne_mj, fyzickyDostupneKDatumu - nakup.Rezervovane_mj) + rezervacieVDatume + nakupZaviazane - sumaVyberRezervacie
			' The free amount per purchase is capped by the card-wide free total.
			volneKartyNeviazane = Math.Min(volneKartyNeviazane, dostupnost.VolneKarty)
			dostupnost.Riadky.Add(New NakupnyVyber() With {.NakupOid = nakup.Oid,
				  .Mnozstvo = Math.Max(0D, Math.Min(volneKartyNeviazane, fyzickyBezVyberu))})
			' Each valid reservation dated on or before the selection date gets its own row under
			' the purchase.
			For Each rez In rezervacieKariet(nakup.Oid).Where(Function(r) JePlatnaRezervacia(r, datumUvolneniaRezervacii) AndAlso
														 r.DatumRezervacie <= datumVyberu)
				Dim volneRezervacie = rez.Zostatok_mj
				Dim nakupZaviazaneRezervacia = pohybovePolozky.Where(Function(p) p.Rezervacia Is rez).Sum(Function(p) p.Vydaj_mj)
				' Remaining reservation plus its earlier issues, minus what the edited lines
				' already selected against it.
				Dim volneKartyRezervacia = volneRezervacie + nakupZaviazaneRezervacia - upravovanyDokladVyber.Where(Function(v) v.RezervaciaOid = rez.Oid).Sum(Function(v) v.Mnozstvo)
				dostupnost.Riadky.Add(New NakupnyVyber() With {.NakupOid = nakup.Oid, .RezervaciaOid = rez.Oid,
				 .Mnozstvo = Math.Max(0D, Math.Min(volneKartyRezervacia, fyzickyBezVyberu))})
			Next
		Next
		Return dostupnost
	End Function

	''' <summary>
	''' Vráti zoznam dostupných nákupov a rezervácií (výbery nákupov) do osadzovacieho stĺpca riadka výdajného dokladu.
	''' DostupnostVyberu.Riadky obsahujú príslušné množstvá, ktoré sú dostupné na odčerpanie z prírastkov na skladovú kartu alebo rezervácií.
	''' </summary>
	''' <param name="pol">Neuložená výdajná položka dokladu alebo paragónu.</param>
	Public Shared Function DostupnePreVyberNakupov(pol As tPol) As List(Of NakupnyVyber)
		' Only the rows are returned; the card-wide totals are dropped.
		Return PripravDostupnostVyberu(pol).Riadky
	End Function

	''' <summary>
	''' Pripraví návrh výberu rezervácií príjmov. Ak položka nemá rezerváciu, navrhne rezerváciu sa jediná aktuálne dostupná rezervácia.
	''' </summary>
	Public Shared Function NavrhniVyberRezervacii(pol As tPol) As List(Of NakupnyVyber)
		' False asks NavrhniVyber for a reservation proposal.
		Return NavrhniVyber(pol, False)
	End Function

	''' <summary>
	''' Pripraví návrh výberu nákupov. Ak položka má rezerváciu, navrhne sa k nej vecne priradená rezerváciu v nevyhnutnom množstve,
	''' ak je k nej priradené voľné množstvo v rezervácii, navrhne sa v plnom množstve rezervácie z voľných prírastkov,
	''' ak nie je plné množstvo k dispozícii vo voľných prírastkoch, tak sa v chýbajúcom množstve navrhne akýkoľvek iný dostupný
	''' osobitný nákup v poradí podľa neneskoršej expirácie.
	''' Ak položka nemá rezerváciu, navrhnú jej sa voľné prírastkoch, ak na príjemkách, tak v poradí podľa neneskoršej expirácie.
	''' </summary>
	Public Shared Function NavrhniVyberNakupov(pol As tPol) As List(Of NakupnyVyber)
		' True asks NavrhniVyber for a purchase proposal.
		Return NavrhniVyber(pol, True)
	End Function
#End Region
End Class
