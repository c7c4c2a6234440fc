' Computes per-customer prices of a catalog item, or of one of its cards, for one web shop record.
' The constructor loads the global settings and calls PripravZoznamy, which fills the customer,
' price-list and catalog lists that later calls read. OdberateliaCeny walks these customers and
' hands each one to DajCenyPodlaTOZ (customer levels and discounts) or DajCenuPreOdberatelazIC
' (individual price lists). Both temporarily rewrite the ParametrePreCeny of Katalog and Karta,
' read the best price back, and add a clsOdberatelCena only when both prices differ from the
' starting ones. OdberateliaCeny restores the original price level afterwards, so callers share
' those parameter objects safely only after it returns.
Imports System.Data.Entity
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.Web
Imports System.Xml.Serialization
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo


Public Class clsCenyStav1

	Private ReadOnly WebZaznam As tWebObchod
	Private ReadOnly ph As ProductHelper
	''' <summary>
	''' Stock and the eight net and gross price slots are public fields filled from outside;
	''' VratCenaDph and VratCenaBezDph read them by index.
	''' </summary>
	Public Stav As Decimal
	Public Disponibilny As Decimal
	Public CenaBezDph1 As Decimal
	Public CenaBezDph2 As Decimal
	Public CenaBezDph3 As Decimal
	Public CenaBezDph4 As Decimal
	Public CenaBezDph5 As Decimal
	Public CenaBezDph6 As Decimal
	Public CenaBezDph7 As Decimal
	Public CenaBezDph8 As Decimal
	Public CenaDph1 As Decimal
	Public CenaDph2 As Decimal
	Public CenaDph3 As Decimal
	Public CenaDph4 As Decimal
	Public CenaDph5 As Decimal
	Public CenaDph6 As Decimal
	Public CenaDph7 As Decimal
	Public CenaDph8 As Decimal

	Public KomponentyCisla As List(Of String)

	Private ZoznamZakaznikov As List(Of clsOrganizacia) 'Zoznam všetkých firiem s nastaveným WWW účtom
	Private ZoznamKatalog As List(Of Guid) 'Zoznam katalógov do ktorých je priradený nejaký cenník
	'Vyčistený zoznam zákazníkov = zákazníci ktorí nemajú individuálne cenníky
	Private ZakazniciOZ As List(Of clsOrganizacia)

	Private ZakazniciCenniky As List(Of clsOrganizacia) 'Zákazníci ktori nemajú priradenú cenu v odberatelských zlavách ale majú priradený cenník. 
	''' <summary>
	''' Rebuilt on every DajCenyPodlaTOZ call for the current catalog, then read by
	''' DajNajlepsiuCenuSoZlavou during the same call.
	''' </summary>
	Private TovarovoOdbZlavy As List(Of clsTovarovoOdberatelskaZlava)
	''' <summary>
	''' Pairs of price list, catalog and organization from the join in PripravZoznamy; tells whether
	''' a customer has an individual price for a given catalog.
	''' </summary>
	Private ZakazniciKatalogy As List(Of clsOdberatelKatalog)
	Private Cenniky As List(Of tCennik)

	Private Uow As UnitOfWorkEcoSun
	Private Zaokruhlenie As eZaokruhlenie
	Private GlobalOasis As tNastaveniaOasisGlobal

	Public Sub New(ByVal pProductHelper As ProductHelper, ByVal pUow As UnitOfWorkEcoSun)
		ph = pProductHelper
		WebZaznam = ph.dp.WebObchod
		Uow = pUow
		GlobalOasis = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis
		' A failing reload is swallowed, so the settings object keeps whatever values it already
		' held.
		Try
			GlobalOasis.DeepReload(False)
		Catch ex As Exception
		End Try
		Zaokruhlenie = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien
		' Must run before OdberateliaCeny, because the price methods read the lists it builds.
		Call PripravZoznamy()
	End Sub

	''' <summary>
	''' One result row: a customer's prices, price level and currency, and whether the price came
	''' from an individual price list.
	''' </summary>
	Public Class clsOdberatelCena
		Public Oid As Guid
		Public ICO As String
		Public CenaDPH As Decimal
		Public CenaBezDPH As Decimal
		Public DruhCeny As eDruhCeny
		Public Mena As String
		Public Hladina As Integer
		Public TOZ As Boolean
		Public JeZIndividCennika As Boolean
	End Class

	Public Class clsTovarovoOdberatelskaZlava
		Public Oid As Guid
		Public Skupina As Guid
		Public Katalog As Guid
		Public Organizacia As Guid
		Public Zlava As Decimal
		Public Hladina As eCenovaHladina
		Public TOZ As Boolean
	End Class

	Public Class clsOdberatelKatalog
		Public Cennik As Guid
		Public Katalog As Guid
		Public Organizacia As Guid
	End Class

	''' <summary>
	''' Equality and hash use only Oid, so Distinct and Except in PripravZoznamy treat two rows for
	''' the same organization as one.
	''' </summary>
	Public Class clsOrganizacia
		Implements IEquatable(Of clsOrganizacia)
		Public Oid As Guid
		Public ICO As String
		Public Hladina As eAkaCenaOP
		Public Zlava As Decimal

		Public Overrides Function Equals(ByVal obj As Object) As Boolean
			' Reference equality is checked first; otherwise the argument is cast and compared by
			' Oid.
			Return MyBase.Equals(obj) OrElse Oid = CType(obj, clsOrganizacia).Oid
		End Function

		Public Overrides Function GetHashCode() As Integer
			Dim hash As Integer = Oid.GetHashCode()
			Return hash
		End Function

		Public Overloads Function Equals(ByVal other As clsOrganizacia) As Boolean Implements IEquatable(Of clsOrganizacia).Equals
			Return (Oid = other.Oid)
		End Function

	End Class

	''' <summary>
	''' Vracia objekt ktorý tam definujeme, takže si prispôsobíme ni podľa potrieb.
	''' </summary>
	''' <param name="Katalog">Katalog ktorým sa zaoberáme</param>
	''' <param name="Karta">Karta pre ktorú chceme zistiť ceny. Ak neni zadaná budú vrátene ceny nastavnej karty ak však je Katalóg určie ceny katalógu</param>
	''' <param name="BezDPH">Cena bez DPH</param>
	''' <param name="SDPH">Cena s DPH</param>
	Function OdberateliaCeny(ByVal Katalog As tKatalog, ByVal Karta As tKarta, ByVal BezDPH As Decimal, ByVal SDPH As Decimal, ByVal CenaZCennika As Boolean) As List(Of clsOdberatelCena)

		' The starting prices are kept so that each customer's result can be compared with them;
		' rows whose price did not change are dropped.
		Dim BezDPHold, SDPHold As Decimal

		BezDPHold = BezDPH
		SDPHold = SDPH

		OdberateliaCeny = New List(Of clsOdberatelCena)

		Dim HladinaPovodna As eCenoveHladiny
		Dim HladinaNastaveniaNaKarte As eCenoveHladiny
		HladinaPovodna = Katalog.ParametrePreCeny.CenovaHladina
		' Default level 1 when no card is given, so the restore at the end has a value to write.
		HladinaNastaveniaNaKarte = 1

		If Karta IsNot Nothing Then HladinaNastaveniaNaKarte = Karta.ParametrePreCeny.CenovaHladina

		' Customers with discounts or their own price level but without a customer price list are
		' always priced first.
		DajCenyPodlaTOZ(Katalog, Karta, BezDPH, SDPH, OdberateliaCeny, HladinaPovodna, ZakazniciOZ, BezDPHold, SDPHold, CenaZCennika)

		' When the catalog is in no customer price list, the price-list customers are priced
		' through discounts as well, and JeKatalogvIC has already restored the levels.
		If Not JeKatalogvIC(Katalog, Karta, HladinaPovodna, HladinaNastaveniaNaKarte) Then
			DajCenyPodlaTOZ(Katalog, Karta, BezDPH, SDPH, OdberateliaCeny, HladinaPovodna, ZakazniciCenniky, BezDPHold, SDPHold, CenaZCennika)
			Return OdberateliaCeny
		End If

		' Stays Nothing when the web shop does not export customer prices, because PripravZoznamy
		' then skips building it.
		If ZakazniciCenniky Is Nothing Then
			Return OdberateliaCeny
		End If

		Dim NasielSa As Boolean

		Dim ZoznamZakaznikov As List(Of clsOrganizacia) = New List(Of clsOrganizacia)

		For Each Organizacia As clsOrganizacia In ZakazniciCenniky

			' True when one of this customer's price lists has an item for this catalog.
			NasielSa = ZakazniciKatalogy.Where(Function(p) p.Organizacia = Organizacia.Oid And p.Katalog = Katalog.Oid).Any()

			If NasielSa Then
				Call DajCenuPreOdberatelazIC(Katalog, Karta, BezDPH, SDPH, OdberateliaCeny, Organizacia, BezDPHold, SDPHold)
			Else
				ZoznamZakaznikov.Clear()
				ZoznamZakaznikov.Add(Organizacia)
				' Cleared so that DajNajlepsiuCenuSoZlavou does not skip discounts for a customer
				' whose price list does not cover this catalog.
				Katalog.ParametrePreCeny.CenaZIndivCennika = False
				Call DajCenyPodlaTOZ(Katalog, Karta, BezDPH, SDPH, OdberateliaCeny, HladinaPovodna, ZoznamZakaznikov, BezDPHold, SDPHold, CenaZCennika)
			End If
		Next

		' The per-customer loops left the last customer's level and organization on the shared
		' parameters; putting the originals back keeps later price reads neutral.
		Katalog.ParametrePreCeny.CenovaHladina = HladinaPovodna
		Katalog.ParametrePreCeny.OidOrganizacie = Nothing

		If Karta IsNot Nothing Then
			Karta.ParametrePreCeny.CenovaHladina = HladinaNastaveniaNaKarte
			Karta.ParametrePreCeny.OidOrganizacie = Nothing
		End If

		Return OdberateliaCeny
	End Function

	''' <summary>
	''' Prices one customer from its individual price list: it points the card or catalog parameters
	''' at the organization, reads the best price, and applies discounts to that price.
	''' </summary>
	Private Sub DajCenuPreOdberatelazIC(ByRef Katalog As tKatalog, ByRef Karta As tKarta, ByRef BezDPH As Decimal, ByRef SDPH As Decimal, ByVal Vrat As List(Of clsOdberatelCena), ByVal org As clsOrganizacia, ByVal BezDPHold As Decimal, ByVal SDPHold As Decimal)
		Dim Parametre As CenyNaKarte
		Dim bezDPH_Najl, sDPH_Najl As Decimal
		Dim tozZoz As Boolean = False
		Dim DruhC As eDruhCeny

		bezDPH_Najl = BezDPH
		sDPH_Najl = SDPH
		DruhC = CType(0, eDruhCeny)
		' A card in an unbound warehouse carries its own parameters; otherwise the catalog's are
		' used.
		If Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany Then
			Parametre = Karta.ParametrePreCeny
			Karta.ParametrePreCeny.OidOrganizacie = org.Oid 'Nastavím parametre ceny na hodnoty zadané pri zobrazení cenníc
			Karta.ParametrePreCeny.CenovaHladina = VratHladinu(org)
			Karta.ParametrePreCeny.OidMenyZaCenu = Nothing

			' Mode 0 takes the best price as the net price and derives the gross one with
			' VypocitajCenyZdola; any other mode takes it as gross and derives the net one with
			' VypocitajCenyZhora.
			If (Karta.ParametrePreCeny.CenaVypocet = 0) Then
				BezDPH = Karta.NajlepsiaCena
				bezDPH_Najl = DajNajlepsiuCenuSoZlavou(BezDPH, org, Katalog)
				' Any lower price marks the row as discounted (TOZ).
				If bezDPH_Najl <> BezDPH Then
					tozZoz = True
					BezDPH = bezDPH_Najl
				End If
				PrepoctyOasis.VypocitajCenyZdola(BezDPH, SDPH, Karta.Katalog.DphSadzba, eCharakterCeny.Veľkoobchodná, Zaokruhlenie, True)
			Else
				SDPH = Karta.NajlepsiaCena
				sDPH_Najl = DajNajlepsiuCenuSoZlavou(SDPH, org, Katalog)
				If sDPH_Najl <> SDPH Then
					tozZoz = True
					SDPH = sDPH_Najl
				End If
				PrepoctyOasis.VypocitajCenyZhora(BezDPH, SDPH, Karta.Katalog.DphSadzba, eCharakterCeny.Maloobchodná, Zaokruhlenie, True)
			End If
		Else
			Parametre = Katalog.ParametrePreCeny
			Katalog.ParametrePreCeny.OidOrganizacie = org.Oid 'Nastavím parametre ceny na hodnoty zadané pri zobrazení cenníc
			Katalog.ParametrePreCeny.CenovaHladina = VratHladinu(org)
			Katalog.ParametrePreCeny.OidMenyZaCenu = Nothing

			If (Katalog.ParametrePreCeny.CenaVypocet = 0) Then
				BezDPH = Katalog.NajlepsiaCena
				bezDPH_Najl = DajNajlepsiuCenuSoZlavou(BezDPH, org, Katalog)
				If bezDPH_Najl <> BezDPH Then
					tozZoz = True
					BezDPH = bezDPH_Najl
				End If
				PrepoctyOasis.VypocitajCenyZdola(BezDPH, SDPH, Katalog.DphSadzba, eCharakterCeny.Veľkoobchodná, Zaokruhlenie, True)
			Else
				SDPH = Katalog.NajlepsiaCena
				sDPH_Najl = DajNajlepsiuCenuSoZlavou(SDPH, org, Katalog)
				If sDPH_Najl <> SDPH Then
					tozZoz = True
					SDPH = sDPH_Najl
				End If
				PrepoctyOasis.VypocitajCenyZhora(BezDPH, SDPH, Katalog.DphSadzba, eCharakterCeny.Maloobchodná, Zaokruhlenie, True)
			End If
		End If

		' Because of Or, a row is added only when both net and gross differ from the starting
		' prices.
		If SDPH = SDPHold Or BezDPH = BezDPHold Then
			Return
		End If

		' Price type of the price list the parameters report as used; if it is not among Cenniky,
		' FirstOrDefault yields the enum value 0.
		DruhC = Cenniky.Where(Function(c) c.Oid = Parametre.PouzitaCenaZCennika.Oid).Select(Function(c) c.DruhCeny).FirstOrDefault()

		'Pridám položky
		Vrat.Add(New clsOdberatelCena With {.Oid = org.Oid, .ICO = org.ICO, .CenaDPH = SDPH, .CenaBezDPH = BezDPH,
		.TOZ = tozZoz, .DruhCeny = DruhC, .Hladina = Parametre.CenovaHladina, .Mena = Katalog.ParametrePreCeny.KodMenyZaCenu, .JeZIndividCennika = True})
	End Sub

	''' <summary>
	''' Prices every customer in zoznam by level and discounts; BezDPH and SDPH are ByRef, so their
	''' final values return to OdberateliaCeny.
	''' </summary>
	Private Sub DajCenyPodlaTOZ(ByVal Katalog As tKatalog, ByVal Karta As tKarta, ByRef BezDPH As Decimal, ByRef SDPH As Decimal, ByVal Vrat As List(Of clsOdberatelCena), ByVal HladinaPovodna As eCenoveHladiny, ByVal zoznam As List(Of clsOrganizacia), ByVal BezDPHold As Decimal, ByVal SDPHold As Decimal, ByVal CenaZCennika As Boolean)
		' Nothing arrives for ZakazniciCenniky when customer price export is off.
		If zoznam Is Nothing Then
			Return
		End If

		If Katalog.KartaSkupina Is Nothing Then
		End If
		Dim existujeNaKarte As Boolean
		Dim bezDPH_Najl As Decimal
		Dim sDPH_Najl As Decimal
		Dim tozZoz As Boolean
		Dim DphVyp As eDphVypocet
		Dim DruhC As eDruhCeny

		DphVyp = Katalog.ParametrePreCeny.CenaVypocet
		' Group-level discounts are loaded first (Skupina set), then catalog-level ones (Katalog
		' set), for organizations assigned to this web shop.
		If WebZaznam.KartyExpCenyOdberatelZlavy Then
			If Katalog.KartaSkupina IsNot Nothing Then
				TovarovoOdbZlavy = (From z In Uow.Query(Of tTovarOdberatelZlava) Where z.KartaSkupina.Oid = Katalog.KartaSkupina.Oid And z.Organizacia.WebObchod And z.Organizacia.WebObchody.Contains(WebZaznam.Oid.ToString) Select New clsTovarovoOdberatelskaZlava With {.Oid = z.Oid, .Skupina = z.KartaSkupina.Oid, .Organizacia = z.Organizacia.Oid, .Zlava = z.Zlava, .Hladina = z.CenovaHladina}).ToList
			Else
				TovarovoOdbZlavy = New List(Of clsTovarovoOdberatelskaZlava)()
			End If
			TovarovoOdbZlavy.AddRange((From z In Uow.Query(Of tTovarOdberatelZlava) Where z.Katalog.Oid = Katalog.Oid And z.Organizacia.WebObchod And z.Organizacia.WebObchody.Contains(WebZaznam.Oid.ToString) Select New clsTovarovoOdberatelskaZlava With {.Oid = z.Oid, .Katalog = z.Katalog.Oid, .Organizacia = z.Organizacia.Oid, .Zlava = z.Zlava, .Hladina = z.CenovaHladina}).ToList)
		End If

		For Each Organizacia In zoznam
			existujeNaKarte = False
			bezDPH_Najl = BezDPH
			sDPH_Najl = SDPH
			tozZoz = False
			' Every customer starts from the original level and price-list flag, and from the
			' original gross price, so one customer's settings do not carry over to the next.
			Katalog.ParametrePreCeny.CenovaHladina = HladinaPovodna
			Katalog.ParametrePreCeny.CenaZIndivCennika = CenaZCennika
			SDPH = SDPHold

			' A level from 1 to 8 that differs from the shop's export level overrides the catalog
			' level; for example, level 3 with an export level of 1 switches to level 3.
			If Organizacia.Hladina > 0 And Organizacia.Hladina < 9 And Organizacia.Hladina <> WebZaznam.KartyExpCena Then
				Katalog.ParametrePreCeny.CenovaHladina = Organizacia.Hladina
				Katalog.ParametrePreCeny.CenaVypocet = eDphVypocet.Nepočítať
				Katalog.ParametrePreCeny.CenaVypocet = DphVyp
				Katalog.ParametrePreCeny.OidMenyZaCenu = Nothing
				existujeNaKarte = True
			End If
			If WebZaznam.KartyExpCenyOdberatelZlavy AndAlso TovarovoOdbZlavy IsNot Nothing AndAlso TovarovoOdbZlavy.Count > 0 Then
				' The level of the customer's first discount record, if non-zero and different
				' from the export level, overrides the level set above.
				Dim CenovaHladina As eCenovaHladina = (From z In TovarovoOdbZlavy Where z.Organizacia = Organizacia.Oid Select z.Hladina).FirstOrDefault
				If CenovaHladina <> 0 And CenovaHladina <> WebZaznam.KartyExpCena Then
					Katalog.ParametrePreCeny.CenovaHladina = CenovaHladina
					Katalog.ParametrePreCeny.CenaVypocet = eDphVypocet.Nepočítať
					Katalog.ParametrePreCeny.CenaVypocet = DphVyp
					Katalog.ParametrePreCeny.OidMenyZaCenu = Nothing
					existujeNaKarte = True
				End If
			End If
			If Katalog.ParametrePreCeny.CenaVypocet = 0 Then
				' A new price is read only when the level was changed; otherwise the incoming
				' price is used as it is.
				If existujeNaKarte Then
					If Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany Then
						BezDPH = ph.DajNajlepsiuCenu(Karta, True)
					Else
						BezDPH = ph.DajNajlepsiuCenu(Katalog, True)
					End If
				End If
				bezDPH_Najl = DajNajlepsiuCenuSoZlavou(BezDPH, Organizacia, Katalog, True)
				If bezDPH_Najl <> BezDPH Then
					tozZoz = True
					BezDPH = bezDPH_Najl
				End If
				PrepoctyOasis.VypocitajCenyZdola(BezDPH, SDPH, Katalog.DphSadzba, eCharakterCeny.Veľkoobchodná, Zaokruhlenie, True)
			Else
				If existujeNaKarte Then
					If Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany Then
						SDPH = ph.DajNajlepsiuCenu(Karta, True)
					Else
						SDPH = ph.DajNajlepsiuCenu(Katalog, True)
					End If
				End If
				sDPH_Najl = DajNajlepsiuCenuSoZlavou(SDPH, Organizacia, Katalog, True)
				If sDPH_Najl <> SDPH Then
					tozZoz = True
					SDPH = sDPH_Najl
				End If
				PrepoctyOasis.VypocitajCenyZhora(BezDPH, SDPH, Katalog.DphSadzba, eCharakterCeny.Maloobchodná, Zaokruhlenie, True)
			End If

			' A customer whose prices match the defaults adds no row.
			If SDPH = SDPHold Or BezDPH = BezDPHold Then
				Continue For
			End If

			If Karta IsNot Nothing Then
				DruhC = ph.DajDefaultPriceType(Karta, Katalog.ParametrePreCeny)
			Else
				DruhC = ph.DajDefaultPriceType(Katalog, Katalog.ParametrePreCeny)
			End If

			'Pridám položky
			Vrat.Add(New clsOdberatelCena With {.Oid = Organizacia.Oid, .ICO = Organizacia.ICO, .CenaDPH = SDPH, .CenaBezDPH = BezDPH, .DruhCeny = DruhC,
			 .Hladina = Katalog.ParametrePreCeny.CenovaHladina, .TOZ = tozZoz, .Mena = Katalog.ParametrePreCeny.KodMenyZaCenu, .JeZIndividCennika = False})
		Next
	End Sub

	''' <summary>
	''' Returns whether the catalog is in any customer price list; on False it also puts the
	''' original levels back and clears the organization on both parameter objects.
	''' </summary>
	Private Function JeKatalogvIC(ByVal Katalog As tKatalog, ByVal Karta As tKarta, ByVal HladinaPovodna As eCenoveHladiny, ByVal HladinaPovodnaKarta As eCenoveHladiny) As Boolean
		If ZoznamKatalog Is Nothing Then
			Return False
		Else
			Dim JeIC As Boolean = ZoznamKatalog.Any(Function(o) o = Katalog.Oid)
			If JeIC = False Then
				Katalog.ParametrePreCeny.CenovaHladina = HladinaPovodna
				Katalog.ParametrePreCeny.OidOrganizacie = Nothing
				If Karta IsNot Nothing Then
					Karta.ParametrePreCeny.CenovaHladina = HladinaPovodnaKarta
					Karta.ParametrePreCeny.OidOrganizacie = Nothing
				End If
				Return False
			End If
			Return True
		End If
	End Function

	''' <summary>
	''' Returns the lowest of the base price and the prices after the enabled discounts.
	''' </summary>
	Private Function DajNajlepsiuCenuSoZlavou(ByVal pCena As Decimal, ByVal pOrganizacia As clsOrganizacia, ByVal Katalog As tKatalog, Optional toz As Boolean = False) As Decimal
		If Not WebZaznam.KartyExpCenyOdberatelZlavy Then
			Return pCena
		End If
		' An individual price-list price is left untouched unless the global setting allows adding
		' the document discount to it.
		If Not GlobalOasis.UplatDoklZlavuNaIndCennik And Katalog.ParametrePreCeny.CenaZIndivCennika Then
			Return pCena
		End If
		Dim precistNa As Integer = 6
		Dim zoznamcien As List(Of Decimal) = New List(Of Decimal)
		Dim nastCena As Decimal = pCena
		zoznamcien.Add(pCena)
		If GlobalOasis.TovarovoOdberatelNaPolozku = True AndAlso Katalog.KartaSkupina IsNot Nothing Then
			' A catalog-specific discount wins; the item-group discount is used only when that one
			' is 0 or missing.
			Dim Zlava As Decimal = (From z In TovarovoOdbZlavy Where z.Katalog = Katalog.Oid And z.Organizacia = pOrganizacia.Oid Select zl = z.Zlava).FirstOrDefault
			If Zlava = 0 Then
				Zlava = (From z In TovarovoOdbZlavy Where z.Skupina = Katalog.KartaSkupina.Oid And z.Organizacia = pOrganizacia.Oid Select zl = z.Zlava).FirstOrDefault
			End If
			If Zlava <> 0 Then
				nastCena = PrepoctyOasis.VypocitajZlavuNaCene(nastCena, Zlava, precistNa)
				zoznamcien.Add(nastCena)
			End If
		End If
		If GlobalOasis.OdberatelskaZlavaNaDoklad Then
			' The customer discount is applied to the already discounted price, so both discounts
			' stack.
			nastCena = PrepoctyOasis.VypocitajZlavuNaCene(nastCena, pOrganizacia.Zlava, precistNa)
			zoznamcien.Add(nastCena)
		End If
		' Min keeps the original if a discount raised the price; for example, the list {100, 90,
		' 85.5} returns 85.5.
		Return zoznamcien.Min
	End Function

	''' <summary>
	''' A level outside 1 to 8 falls back to the shop's export level; for example, 0 gives
	''' KartyExpCena, while 5 gives 5.
	''' </summary>
	Private Function VratHladinu(ByVal pOrganizacia As clsOrganizacia) As eCenoveHladiny
		If pOrganizacia.Hladina < 1 Or pOrganizacia.Hladina > 8 Then
			Return WebZaznam.KartyExpCena
		Else Return pOrganizacia.Hladina
		End If
	End Function

	''' <summary>
	''' Builds the customer lists; the price-list part runs only when the shop exports customer
	''' prices, and otherwise those fields stay Nothing.
	''' </summary>
	Sub PripravZoznamy()
		'Príprava zoznamu zákazníkov
		ZakazniciOZ = (From o In Uow.Query(Of tOrganizacia)() _
			Where (o.OdberatelskaZlava <> 0 Or o.ZlavyNaTovaroveSkupiny.Count > 0 Or (o.AkaCena > 0 And o.AkaCena < 9 And o.AkaCena <> WebZaznam.KartyExpCena)) And _
				o.WebObchod And (o.WebObchody.Contains(WebZaznam.Oid.ToString)) _
			Select New clsOrganizacia With {.Oid = o.Oid, .ICO = o.ICO, .Zlava = o.OdberatelskaZlava, .Hladina = o.AkaCena}).ToList()

		' A price list counts as valid if it is marked valid, or if its date range includes today,
		' with both ends included.
		If ph.dp.WebObchod.KartyExpCenyOdberatel Then
			Dim PolozkyCennika As IQueryable(Of tCennikPolozka) = (From o In Uow.Query(Of tCennikPolozka)() _
				Where (o.Katalog.WebObchod) AndAlso (o.Katalog.WebObchody.Contains(WebZaznam.Oid.ToString())) AndAlso (o.Cennik.Typ = tCennik.eTypCennika.Na_zákazníka) _
					AndAlso ((o.Cennik.Platnost = tCennik.ePlatnost.Platný) OrElse ((o.Cennik.Platnost = tCennik.ePlatnost.Platný_Od_Do) AndAlso (o.Cennik.DatumOd.Date <= Today) AndAlso (o.Cennik.DatumDo.Date >= Today))))
			Dim cennikyOrg As IQueryable(Of tCennikOrganizacia) = (From o In Uow.Query(Of tCennikOrganizacia)() _
				Where (o.Cennik.Typ = tCennik.eTypCennika.Na_zákazníka) AndAlso ((o.Cennik.Platnost = tCennik.ePlatnost.Platný) OrElse _
					 ((o.Cennik.Platnost = tCennik.ePlatnost.Platný_Od_Do) AndAlso (o.Cennik.DatumOd.Date <= Today) AndAlso _
					(o.Cennik.DatumDo.Date >= Today))))

			Dim OdberateliaCenniky As IQueryable(Of tCennikPolozka) = (From o In Uow.Query(Of tCennikPolozka)()
				Where (o.Cennik.Typ = tCennik.eTypCennika.Nakupny) AndAlso
					  (((o.Cennik.Platnost = tCennik.ePlatnost.Platný) OrElse
					   ((o.Cennik.Platnost = tCennik.ePlatnost.Platný_Od_Do) AndAlso (o.Cennik.DatumOd.Date <= Today) AndAlso
						(o.Cennik.DatumDo.Date >= Today))) AndAlso (o.Katalog.WebObchod) AndAlso (o.Katalog.WebObchody.Contains(WebZaznam.Oid.ToString()))))

			' Price-list to catalog pairs are joined with price-list to organization pairs on the
			' price list, which gives the customers that have individual prices per catalog.
			Dim JoinKZ = (From p In PolozkyCennika Select New With {Key .cennik = p.Cennik.Oid, .katalog = p.Katalog.Oid}).ToList()
			Dim JoinOZ = (From p In cennikyOrg Select New With {Key .cennik = p.Cennik.Oid, Key .org = p.Organizacia.Oid}).ToList()

			ZakazniciKatalogy = (
				From k In JoinKZ
				Join o In JoinOZ On k.cennik Equals o.cennik
				Select New clsOdberatelKatalog With {.Cennik = o.cennik, .Katalog = k.katalog, .Organizacia = o.org}).ToList
	
			ZoznamKatalog = (From o In PolozkyCennika
				Select o.Katalog.Oid).Distinct.ToList

			Cenniky = (From o In PolozkyCennika Select o.Cennik).Distinct.ToList

			'Zákazníci ktorím niektorý z cenníkov platí
			ZakazniciCenniky = (From ceo In Uow.Query(Of tCennikOrganizacia) Where Cenniky.Contains(ceo.Cennik) Select New clsOrganizacia With {.Oid = ceo.Organizacia.Oid, .ICO = ceo.Organizacia.ICO, .Zlava = ceo.Organizacia.OdberatelskaZlava, .Hladina = ceo.Organizacia.AkaCena}).Distinct.ToList
			' Except also compares by Oid, which removes price-list customers from the
			' discount-only list so that no customer is priced twice.
			ZakazniciOZ = ZakazniciOZ.Except(ZakazniciCenniky).ToList()
		End If
	End Sub

	''' <summary>
	''' Indexes 1 to 8 map to the gross price fields; any other index returns Nothing, which for
	''' Decimal is 0.
	''' </summary>
	Public Function VratCenaDph(ByVal pIndex As Integer) As Decimal
		Select Case pIndex
			Case 1 : Return CenaDph1
			Case 2 : Return CenaDph2
			Case 3 : Return CenaDph3
			Case 4 : Return CenaDph4
			Case 5 : Return CenaDph5
			Case 6 : Return CenaDph6
			Case 7 : Return CenaDph7
			Case 8 : Return CenaDph8
			Case Else : Return Nothing
		End Select
	End Function

	''' <summary>
	''' Indexes 1 to 8 map to the net price fields; any other index returns 0.
	''' </summary>
	Public Function VratCenaBezDph(ByVal pIndex As Integer) As Decimal
		Select Case pIndex
			Case 1 : Return CenaBezDph1
			Case 2 : Return CenaBezDph2
			Case 3 : Return CenaBezDph3
			Case 4 : Return CenaBezDph4
			Case 5 : Return CenaBezDph5
			Case 6 : Return CenaBezDph6
			Case 7 : Return CenaBezDph7
			Case 8 : Return CenaBezDph8
			Case Else : Return Nothing
		End Select
	End Function
End Class
