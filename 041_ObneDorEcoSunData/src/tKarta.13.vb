' Calculated read-only values and helpers for the XPO-persisted tKarta. Stock is either summed
' over cards of the same Katalog or derived from PersistentAlias expressions that the session
' evaluates. Several members choose between this card's own value and its Katalog's value: they
' use the card's value when the card's Sklad is Neviazany and, for discounts and groups, a global
' setting allows it. The rest adjusts the reservation counters, numbers newly added tKomponentar
' rows and returns the markup for a document's price level.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

Partial Public Class tKarta
	Inherits XpoEcoSunStav
	Implements IOasisCeny

#Region "Persistent Aliases & Calculated fields"

	''' <summary>
	''' Runs a fresh Uow query on every read, matching Sklad.Cislo as the strings "1" and "3"
	''' together with this card's Katalog.Oid; the card itself is included when its Sklad qualifies.
	''' </summary>
	<GroupField("Ďalšie Ceny")>
	<ShowInGrid(ObneDor.Fw.Data.InGrid.Default)>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DisponibilnyStav1a3", "Disponibilný stav pre sklad 1 + 3")>
	Public ReadOnly Property DisponibilnyStav1a3() As Decimal
		Get
			Dim list As List(Of tKarta)
			If oAplikaciaData.SpolocneAppData.SelriNix = True Then
				' Only the first two matching cards are summed, at most one per warehouse 1 and 3.
				' With no match the result is 0, and it is also 0 whenever SelriNix is off.
				list = (From karta In Uow.Query(Of tKarta)() Where (karta.Sklad.Cislo.Equals("1") OrElse karta.Sklad.Cislo.Equals("3")) AndAlso karta.Katalog.Oid = Katalog.Oid).ToList
				Dim retSum As Decimal

				If list.Count > 0 Then retSum += list(0).DisponibilnyStav
				If list.Count > 1 Then retSum += list(1).DisponibilnyStav
				Return retSum
			Else
				Return 0
			End If

		End Get
	End Property

	''' <summary>
	''' Same query and limits as DisponibilnyStav1a3, but it adds Stav instead of DisponibilnyStav,
	''' so it also gives 0 when SelriNix is off or nothing matches.
	''' </summary>
	<GroupField("Ďalšie Ceny")>
	<ShowInGrid(ObneDor.Fw.Data.InGrid.Default)>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Stav1a3", "Stav pre sklad 1 + 3")>
	Public ReadOnly Property Stav1a3() As Decimal
		Get
			Dim list As List(Of tKarta)
			If oAplikaciaData.SpolocneAppData.SelriNix = True Then
				list = (From karta In Uow.Query(Of tKarta)() Where (karta.Sklad.Cislo.Equals("1") OrElse karta.Sklad.Cislo.Equals("3")) AndAlso karta.Katalog.Oid = Katalog.Oid).ToList
				Dim retSum As Decimal

				If list.Count > 0 Then
					retSum += list(0).Stav
				End If
				If list.Count > 1 Then retSum += list(1).Stav
				Return retSum
			Else
				Return 0
			End If

		End Get
	End Property

	''' <summary>
	''' True when at least one tPolInv row belongs to an inventory document of this card's Sklad and
	''' carries the same Katalog; the getter evaluates the alias by its property name, so a rename
	''' must change both.
	''' </summary>
	<PersistentAlias("[<tPolInv>][^.Sklad.Oid = DokladInventura.Sklad.Oid And ^.Katalog.Oid = Katalog.Oid].Count() > 0")>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "JeNaInventurnomDoklade", "Je na inventúrnom doklade")>
	Public ReadOnly Property JeNaInventurnomDoklade() As Boolean
		Get
			Return CBool(EvaluateAlias("JeNaInventurnomDoklade"))
		End Get
	End Property

	''' <summary>
	''' Adds Stav over every other tKarta of the same Katalog, excluding this one by Oid; e.g.
	''' siblings holding 5 and 3 give 8, whatever this card holds. The value comes back through CStr
	''' as a String.
	''' </summary>
	<PersistentAlias("[<tKarta>][Katalog = ^.Katalog and Oid <> ^.Oid].Sum(Stav)")>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "StavOstatneSklady", "Stav na ostatných skladoch")>
	Public ReadOnly Property StavOstatneSklady() As String
		Get
			Return CStr(EvaluateAlias("StavOstatneSklady"))
		End Get
	End Property
	''' <summary>
	''' Same aggregate as StavOstatneSklady, taken over DisponibilnyStav and also returned as a
	''' String.
	''' </summary>
	<PersistentAlias("[<tKarta>][Katalog = ^.Katalog and Oid <> ^.Oid].Sum(DisponibilnyStav)")>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DisponibilnyStavOstatne", "Disponibilný stav na ostatných skladoch")>
	Public ReadOnly Property DisponibilnyStavOstatne() As String
		Get
			Return CStr(EvaluateAlias("DisponibilnyStavOstatne"))
		End Get
	End Property



	''' <summary>
	''' MZ1 to MZ4 expose quantity-discount detail rows at zero-based positions, so MZ1 reads index
	''' 0 and MZ4 reads index 3.
	''' </summary>
	Public ReadOnly Property MZ1 As MnozstevnaZlava
		Get
			Return DajMnozstevnuZlavnuDetailIndex(0)
		End Get
	End Property

	Public ReadOnly Property MZ2 As MnozstevnaZlava
		Get
			Return DajMnozstevnuZlavnuDetailIndex(1)
		End Get
	End Property

	Public ReadOnly Property MZ3 As MnozstevnaZlava
		Get
			Return DajMnozstevnuZlavnuDetailIndex(2)
		End Get
	End Property
	Public ReadOnly Property MZ4 As MnozstevnaZlava
		Get
			Return DajMnozstevnuZlavnuDetailIndex(3)
		End Get
	End Property

	''' <summary>
	''' A Nothing Sklad makes the Neviazany test fail the If, so the Katalog branch runs; a Nothing
	''' Katalog then passes Nothing as the discount id.
	''' </summary>
	Private Function DajMnozstevnuZlavnuDetailIndex(ByVal index As Integer) As MnozstevnaZlava
		If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NeviazaneMnozstevneZlavy AndAlso Sklad?.Neviazany Then
			Return tZlavaMnozstevna.DajDetailPolozkyMnozstevnejZlavy(Uow,
										 MnozstevnaZlavaId, index, Me)
		Else
			Return tZlavaMnozstevna.DajDetailPolozkyMnozstevnejZlavy(Uow,
																	 Katalog?.MnozstevnaZlavaId, index, Katalog)
		End If
	End Function

#End Region

	''' <summary>
	''' Returns Stav after the base refresh, so callers get the stored value rather than whatever
	''' the base method returned.
	''' </summary>
	Public Overrides Function AktualizujStav() As Decimal
		MyBase.AktualizujStav()
		Return Stav
	End Function

	Public Overrides Sub VynulujStav()
		MyBase.VynulujStav()
	End Sub

	''' <summary>
	''' Operacia is multiplied into every change, so its value sets the direction and scale. Example
	''' for OD_PFV with Pohyb 10, Volne 4 and an Operacia of 1: Rezervovane grows by 6 and VolneObjd
	''' by 4, which together add up to Pohyb. Any other tpoh leaves all counters unchanged.
	''' </summary>
	Public Sub AktualizujRezervKontrah(tpoh As eTpoh, Pohyb As Decimal, Volne As Decimal, Operacia As eOperacia)
		'ak vychadzam z orig doc typu PFV, prvok zarovnavaci bude typu PFD, kontraktujem sa
		Select Case tpoh
			Case eTpoh.OV_PFD '***** PFD kontrahuje
				Kontrahovane += Operacia * Pohyb
			Case eTpoh.OD_PFV '***** PFV rezervuje
				Rezervovane += Operacia * Pohyb - Operacia * Volne
				VolneObjd += Operacia * Volne
		End Select
	End Sub
	Public Sub ClearUniqueSkladKatalog()
		UniqueSkladKatalog = DataSpolfunEcoSun.VratClearUniqueHodnotu(AplikaciaDataEcoSun)
	End Sub

	''' <summary>
	''' Prilohy and Parametre both read from Katalog, so they throw when Katalog is Nothing.
	''' </summary>
	Public ReadOnly Property Prilohy As XPCollectionSun
		Get
			Return Katalog.Prilohy
		End Get
	End Property

	Public ReadOnly Property Parametre As XPCollectionSun(Of tKatalogParameter)
		Get
			Return Katalog.Parametre
		End Get
	End Property

	''' <summary>
	''' Cela aplikacia. Setovanie UniqueSkladKatalog pre vsbckon interne operacie
	''' </summary>
	Protected Overrides Sub OnDeleting()
		' The value is cleared before the base deletion runs, so the base logic already sees it
		' empty.
		UniqueSkladKatalog = Nothing
		MyBase.OnDeleting()
	End Sub

	Public Function NeviazaneTovaroveSkupiny() As Boolean
		' The cast fails with InvalidCastException if oAplikaciaData is not an
		' AplikaciaDataEcosun.
		Return DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.NeviazaneTovaroveSkupiny
	End Function

	Public Function GetKartaSkupina() As tKartaSkupina
		Dim tkd As tKartaSkupina = Nothing
		' Sklad is read without a null check here, unlike in DajMnozstevnuZlavnuDetailIndex.
		If NeviazaneTovaroveSkupiny() AndAlso Sklad.Neviazany Then
			tkd = KartaSkupina
		Else
			tkd = Katalog.KartaSkupina
		End If
		Return tkd
	End Function

	''' <summary>
	''' definuje stav pre datum
	''' </summary>
	Public Shared Sub StavkDatumuTest(ByVal aplikacia As AplikaciaDataEcosun)
		Dim unitOfWork = New UnitOfWorkEcoSun(DirectCast(aplikacia, ObneDor.Fw.Data.AplikaciaData))
		Dim q As IQueryable(Of tKartaSkladova) = unitOfWork.Query(Of tKartaSkladova)()

		' Only rows whose DokladFS.DL is true and whose Datum is not later than Now count as
		' movements.
		Dim qpf = From pf In unitOfWork.Query(Of tPolFS)() Where pf.DokladFS.DL And pf.DokladFS.Datum <= Now

		' The Group Join keeps cards without movements, whose sums are 0. Example: Stav00 10,
		' receipts 5, issues 3 gives StavDatum 12; ToList runs the query.
		Dim l = (From c In q
				 Group Join pf In qpf On c Equals pf.SkladKarta Into pol = Group
				 Select c.KatalogCisloNazov, c.Stav, StavDatum = c.Stav00 + pol.Sum(Function(x) x.Prijem_mj) - pol.Sum(Function(x) x.Vydaj_mj)).ToList


	End Sub

	''' <summary>
	''' Osetrenie MP pre zbieranie vehobneho obsahu komponentara
	''' </summary>
	Private Sub tKarta_ZmenaZretazenejKolekcie(ByVal sender As Object, ByVal e As XPCollectionChangedEventArgs) Handles Me.ZmenaZretazenejKolekcie
		' Numbering is skipped while application logic is switched off.
		If AplikacnaLogikaVypnuta Then Return

		' Reacts only after a tKomponentar is added; removals and other types are ignored.
		If e.ChangedObject.GetType Is GetType(tKomponentar) And e.CollectionChangedType = XPCollectionChangedType.AfterAdd Then

			Dim kolekcia As New XPCollection(Of tKomponentar)(Komponenty)

			Dim nextPoradie As Decimal
			If Komponenty.Count = 0 Then
				nextPoradie = 0
			Else
				' The new row gets the current highest iPoradieRiadku plus one; e.g. rows numbered
				' 1 to 3 make the new one 4, and an empty Komponenty starts at 1.
				nextPoradie = kolekcia.Max(Function(x) x.iPoradieRiadku)
			End If

			'ak vkladam prvy komponent, tak zapoctam najprv default 
			Dim cc = DirectCast(e.ChangedObject, tKomponentar)

			cc.iPoradieRiadku = nextPoradie + 1
		End If
	End Sub

	''' <summary>
	''' Pocet MJ v katalogu karty ktory sa naskladalna alebo vyskladnuje
	''' </summary>
	''' <value>pocet mj pre 1 merne jednotku</value>
	Public ReadOnly Property GetPocetMJ As Decimal Implements IOasisCeny.GetPocetMJ
		Get
			Return Me.Katalog.GetPocetMJ
		End Get
	End Property

	''' <summary>
	''' Returns -1 when Katalog is Nothing, for Neskladová or Obal cards, and for any level outside
	''' Cena_1 to Cena_8. Otherwise a Neviazany Sklad picks this card's PrirazkaN and any other
	''' Sklad picks Katalog's; e.g. Cena_3 on a Neviazany Sklad returns this card's Prirazka3.
	''' </summary>
	Public Function DajPrirazkuPodlaCenovejHladiny(ByVal doklad As tDokladFenrevelShop) As Decimal
		If Katalog Is Nothing Then Return -1
		If Katalog.Charakter = eCharakterKarty.Neskladová OrElse Katalog.Charakter = eCharakterKarty.Obal Then
			Return -1
		End If

		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_1 AndAlso Sklad.Neviazany Then Return Prirazka1
		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_1 AndAlso Not Sklad.Neviazany Then Return Katalog.Prirazka1

		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_2 AndAlso Sklad.Neviazany Then Return Prirazka2
		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_2 AndAlso Not Sklad.Neviazany Then Return Katalog.Prirazka2

		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_3 AndAlso Sklad.Neviazany Then Return Prirazka3
		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_3 AndAlso Not Sklad.Neviazany Then Return Katalog.Prirazka3

		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_4 AndAlso Sklad.Neviazany Then Return Prirazka4
		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_4 AndAlso Not Sklad.Neviazany Then Return Katalog.Prirazka4

		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_5 AndAlso Sklad.Neviazany Then Return Prirazka5
		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_5 AndAlso Not Sklad.Neviazany Then Return Katalog.Prirazka5

		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_6 AndAlso Sklad.Neviazany Then Return Prirazka6
		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_6 AndAlso Not Sklad.Neviazany Then Return Katalog.Prirazka6

		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_7 AndAlso Sklad.Neviazany Then Return Prirazka7
		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_7 AndAlso Not Sklad.Neviazany Then Return Katalog.Prirazka7

		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_8 AndAlso Sklad.Neviazany Then Return Prirazka8
		If doklad.CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_8 AndAlso Not Sklad.Neviazany Then Return Katalog.Prirazka8


		Return -1
	End Function

	''' <summary>
	''' aktivne referencie. Definuje ktore veci sa maju vyluci. Vylucenie min ceny karty. Uz nie je min objekt v sites ale velkoobchodna cena
	''' </summary>
	Public Overrides Sub UpracAktivneReferencieVylucAggregated(ByVal r As ObneDor.Fw.Data.NajdenaReferencia)

		' Without any Komponenty, a tKomponentar reference returns before the base handling; every
		' other case goes to the base method.
		If r.ClassInfo.ClassType Is GetType(tKomponentar) Then
			If Komponenty.Count = 0 Then Return
		End If
		MyBase.UpracAktivneReferencieVylucAggregated(r)
	End Sub

End Class
