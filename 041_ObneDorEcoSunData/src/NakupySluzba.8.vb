' Settles uncovered opening-balance deficits on a stock card against the card's other purchase
' records, and declares plain holder classes for the partial service. The settlement first plans
' allocations in memory. It rejects the plan if a leftover shortfall meets reserved stock. It
' keeps the data when the existing settlement movements match the plan, and otherwise deletes them
' and writes new linked issue/receipt pairs. VyrovnanieDeficitu is the plan entry that connects
' these phases.
Option Explicit On
Option Infer On
Option Strict On

Imports DevExpress.Xpo
Imports Sd = ObneDor.Fw.Data

Partial Public NotInheritable Class NakupySluzba
#Region " Inicializácia počiatočného stavu "
	''' <summary>
	''' With vynutit set, the method runs even when no deficit exists: the plan is then empty, so
	''' any leftover settlement movements fail the match and get deleted.
	''' </summary>
	Private Shared Sub VyrovnajPociatocnyDeficit(ByVal karta As tKarta, Optional ByVal vynutit As Boolean = False)
		Dim uow As UnitOfWorkEcoSun = karta.Uow
		Dim zasobySkarty As List(Of tKartaStavNakup) = Nakupy(karta)
		Dim pociatocneNepokryte As List(Of tKartaStavNakup) = zasobySkarty.Where(Function(n) n.DruhPovodu = eDruhPovoduNakupu.NepokrytyPociatocny).ToList()
		If pociatocneNepokryte.Count = 0 AndAlso vynutit = False Then Return
		Dim kartaOid As Guid = karta.Oid

		' The query narrows rows by Oid; the in-memory Is test keeps only rows referencing this
		' same card instance.
		Dim vsetkyPohyby As List(Of tPolFsNakup) = Riadky(uow, New XPQuery(Of tPolFsNakup)(uow).Where(Function(p) p.Karta.Oid = kartaOid)).Where(Function(p) p.Karta Is karta).ToList()
		Dim vyrovnaniaPociatocneho As List(Of tPolFsNakup) = vsetkyPohyby.Where(Function(p) p.Sposob = eSposobPohybuNakupu.VyrovnaniePociatocneho).ToList()

		Dim vyrovnatelneMnozstvoNakupov As Dictionary(Of tKartaStavNakup, Decimal) = zasobySkarty.Where(Function(n) n.DruhPovodu <> eDruhPovoduNakupu.NepokrytyPociatocny). _
		ToDictionary(Function(n) n, Function(n) n.Stav_mj)
		Dim vyrovnania As New List(Of VyrovnanieDeficitu)
		Dim nepokryty As Decimal = 0D
		For Each deficit In pociatocneNepokryte.OrderBy(Function(n) n.Oid)
			' Rebuilds the original shortfall by adding back the net effect of existing
			' settlements pointing at this deficit: Stav_mj -5 with none gives 5, and Stav_mj 0
			' after a +5 receipt also gives 5, so each run plans from scratch.
			Dim deficitNepokryty As Decimal = -(deficit.Stav_mj - vyrovnaniaPociatocneho.Where(Function(p) p.PovodnyPohybOid = deficit.Oid).Sum(Function(p) p.Prijem_mj - p.Vydaj_mj))
			' Purchases are consumed oldest first, with Oid breaking ties, and leftovers carry
			' across deficits: deficit 8 against A=5, B=10 takes 5 from A and 3 from B, leaving 7
			' of B. Negative stock counts as zero.
			For Each nakup In vyrovnatelneMnozstvoNakupov.Keys.OrderBy(Function(x) x.DatumNakupu).ThenBy(Function(x) x.Oid).ToList()
				Dim vyrovnat As Decimal = Math.Min(deficitNepokryty, Math.Max(0D, vyrovnatelneMnozstvoNakupov(nakup)))
				If vyrovnat > 0D Then
					Dim datum As Date = {nakup.DatumDostupnosti.Date, deficit.DatumDostupnosti.Date}.Max()
					' The date is the later of both availability dates, pushed to the latest
					' movement already derived from this purchase.
					Dim datumVydaja As Date = vsetkyPohyby.Where(Function(p) p.PovodnyPohybOid = nakup.Oid).Select(Function(p) p.Datum.Date).DefaultIfEmpty(datum).Max()
					vyrovnania.Add(New VyrovnanieDeficitu() With {
						.Nakup = nakup, .Deficit = deficit, .Mnozstvo = vyrovnat, .Datum = If(datumVydaja > datum, datumVydaja, datum)})
					vyrovnatelneMnozstvoNakupov(nakup) -= vyrovnat
					deficitNepokryty -= vyrovnat
				End If
			Next
			nepokryty += Math.Max(0D, deficitNepokryty)
		Next
		' A shortfall left after all purchases are used blocks the commit only when some stock on
		' the card is reserved.
		If nepokryty > 0D AndAlso zasobySkarty.Any(Function(n) n.Rezervovane_mj > 0D) Then
			Throw New Sd.ExceptionValidaciaCommit("Počiatočný deficit by zasiahol do rezervovanej zásoby.")
		End If
		' Each plan entry yields two movements, so a match needs exactly twice as many existing
		' ones, then one issue of equal quantity per entry; dates are not compared.
		Dim dokoncene As Boolean = vyrovnaniaPociatocneho.Count = vyrovnania.Count * 2
		If dokoncene = True Then
			For Each vyrovnanie In vyrovnania
				Dim existujuce As List(Of tPolFsNakup) = vyrovnaniaPociatocneho.Where(Function(p) p.PovodnyPohybOid = vyrovnanie.Deficit.Oid AndAlso p.Nakup.Oid = vyrovnanie.Nakup.Oid).ToList()
				If existujuce.Any(Function(p) p.Vydaj_mj = vyrovnanie.Mnozstvo) = False Then dokoncene = False : Exit For ' Existujúci pohyb nesúhlasí.
			Next
		End If
		If dokoncene = True Then Return

		' Each entry becomes an issue from the purchase and a receipt into the deficit, with equal
		' quantity and date.
		For Each pohyb In vyrovnaniaPociatocneho : Odstran(pohyb) : Next
		For Each vyrovnanie In vyrovnania
			Dim vydaj As New tPolFsNakup(uow) With {.Karta = karta, .Nakup = vyrovnanie.Nakup, .Vydaj_mj = vyrovnanie.Mnozstvo, .Datum = vyrovnanie.Datum,
			.StavPohybu = eStavPohybuNakupu.Realizovany, .Sposob = eSposobPohybuNakupu.VyrovnaniePociatocneho, .PovodnyPohybRok = Rok(uow)}
			Dim prijem As New tPolFsNakup(uow) With {.Karta = karta, .Nakup = vyrovnanie.Deficit, .Prijem_mj = vyrovnanie.Mnozstvo, .Datum = vyrovnanie.Datum,
			.StavPohybu = eStavPohybuNakupu.Realizovany, .Sposob = eSposobPohybuNakupu.VyrovnaniePociatocneho, .PovodnyPohybRok = Rok(uow)}
			' Each movement in the pair references the other's Oid.
			vydaj.PovodnyPohybOid = prijem.Oid : prijem.PovodnyPohybOid = vydaj.Oid
			Povol(vydaj) : Povol(prijem)
			Vplyv(vydaj, 1D) : Vplyv(prijem, 1D)
		Next
	End Sub

#End Region
#Region " Kontext pre Commit zmien "
	''' <summary>
	''' The Guid sets ignore duplicate Oids, so adding the same record twice has no effect.
	''' </summary>
	Private Class Kontext
		Public Prenos As Boolean

		Public ReadOnly Povolene As New HashSet(Of Guid)
		Public ReadOnly PovoleneVymazanie As New HashSet(Of Guid)
		Public ReadOnly ZapisaneMnozstvaRezervacii As New Dictionary(Of Guid, Decimal)
		Public ReadOnly Karty As New HashSet(Of Guid)
		Public ReadOnly Spracovanie As New HashSet(Of Guid)
	End Class

#End Region
#Region " Kalendarizácia nákupov "
	Private Class CasovyPohybNakupu
		Public Datum As Date
		Public Mnozstvo As Decimal
	End Class
#End Region
#Region " Dostupnosť výberu "
	Private Class DostupnostVyberu
		Public ReadOnly Riadky As New List(Of NakupnyVyber)
		Public ReadOnly FyzickeNakupov As New Dictionary(Of Guid, Decimal)
		Public FyzickeKarty As Decimal
		Public VolneKarty As Decimal
	End Class

#End Region
#Region " Prenos na posledný nákup "
	''' <summary>
	''' Pairs a source and a target purchase record with their opening and transferred quantities,
	''' and lists the matching reservation pairs.
	''' </summary>
	Private Class RocnyNakup
		Public Zdroj As tKartaStavNakup
		Public Ciel As tKartaStavNakup
		Public Karta As tKarta
		Public Pociatocny As Decimal
		Public Preneseny As Decimal

		Public Identita As Guid
		Public Druh As eDruhPovoduNakupu
		Public ReadOnly Rezervacie As New List(Of NakupySluzba.RocnaRezervacia)
	End Class

	Private Class RocnaRezervacia

		Public Zdroj As tRezervaciaNakupu
		Public Ciel As tRezervaciaNakupu
		Public Pociatocny As Decimal
		Public Preneseny As Decimal

	End Class

#End Region
#Region "Pomocný objekt na počiatočný stav"
	''' <summary>
	''' One planned allocation: how much of which purchase covers which deficit, and on what date.
	''' </summary>
	Private Class VyrovnanieDeficitu
		Public Nakup As tKartaStavNakup
		Public Deficit As tKartaStavNakup
		Public Mnozstvo As Decimal
		Public Datum As Date
	End Class
#End Region
End Class
