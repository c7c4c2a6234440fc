' Persistent receipt record for the shop application, built on DevExpress XPO: it keeps header
' totals and a VAT breakdown, items, payments, attachments, links to closure documents, discount
' and margin figures, and helpers for flight tickets and per-rate summaries. Unless application
' logic is switched off, saving relaxes negative-stock checks, books daily issue quantities onto
' stock cards and catalogs, rewrites the payment-kind string and refreshes serial numbers, all
' before the base save; synchronisation with the purchases service runs last. After saving, when
' the linked closure document's type asks for it, each VAT rate's printed totals are compared with
' that document's totals, and a surcharge item is appended for every rate that differs. Prepocet
' rebuilds the header totals from the items rate by rate. The shared DajSumarSadziebDph overloads
' add up per-rate printed amounts over one receipt, several receipts or an arbitrary document.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.FiskalPRO
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.Utils

''' <summary>
''' Marks the class for the shop application type and passes the two name strings, singular and
''' plural, to NazovTabulkyAttribute.
''' </summary>
<AplikaciaAttribute(eAplikaciaTyp.Shop), NazovTabulkyAttribute("Paragon", "Paragony")>
Public Class tParagon
	Inherits tDokladFenrevelShop

	''' <summary>
	''' Shared fields, so a single pair of form types serves every receipt instance; NonPersistent
	''' keeps them out of the mapped columns.
	''' </summary>
	<DevExpress.Xpo.NonPersistent()>
	Public Shared EditForm, GridForm As System.Type

	''' <summary>
	''' Kept in memory only. While it is True, AktualizujSklad skips all stock booking. OnSaved
	''' resets it to False after every save, so setting it affects only the next save.
	''' </summary>
	<NonPersistent()> Friend NakupyVratenaUzavierka As Boolean

	''' <summary>
	''' Persisted flag with change notification through SetPropertyValue; nothing in this class
	''' reads it.
	''' </summary>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "NakupyFiskalZacaty", "Začatá fiškálna tlač nákupov")>
	Public Property NakupyFiskalZacaty() As Boolean
		Get
			Return _NakupyFiskalZacaty
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("NakupyFiskalZacaty", _NakupyFiskalZacaty, value)
		End Set
	End Property
	Private _NakupyFiskalZacaty As Boolean

#Region "Konstruktor"

	''' <summary>
	''' Calls the base constructor with the session, then ties the period initialisation to the
	''' Datum property through NameOf, so a rename of Datum keeps the link compile-checked.
	''' </summary>
	Public Sub New(ByVal lSession As UnitOfWorkEcoSun)
		MyBase.New(lSession)

		InitDatumObdobie(NameOf(Datum))
	End Sub

	''' <summary>
	''' XPO calls AfterConstruction only for newly created objects, not for loaded ones. Tpoh is set
	''' after the base defaults have been applied, so the base class cannot overwrite it.
	''' </summary>
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()

		Tpoh = eTpoh.SHOP
	End Sub
#End Region 'Konstruktor

#Region "Save"
	''' <summary>
	''' The order of steps matters. Negative-stock exceptions are suppressed before AktualizujSklad
	''' changes any card. The payment string and the serial numbers are written before
	''' MyBase.OnSaving, so they are part of the object state being saved. Synchronisation runs last
	''' and sees the final state. With application logic switched off, only the base save and the
	''' synchronisation run; stock, Platidla and serial numbers stay untouched.
	''' </summary>
	Protected Overrides Sub OnSaving()
		If AplikacnaLogikaVypnuta Then
			MyBase.OnSaving()
			NakupySluzba.SynchronizujParagon(Me)
		Else
			PovolZapornyStav()
			AktualizujSklad()
			ZapisPlatidlaDoStringStlpca()
			AktualizujVyrobneCisla()
			MyBase.OnSaving()
			NakupySluzba.SynchronizujParagon(Me)
		End If
	End Sub
#End Region 'Save

#Region "Reload"
	''' <summary>
	''' Runs after the base save. It clears the one-save flag NakupyVratenaUzavierka, then
	''' reconciles this receipt's per-rate printed totals with the VAT lines of the linked closure
	''' document.
	''' </summary>
	Protected Overrides Sub OnSaved()
		MyBase.OnSaved()
		NakupyVratenaUzavierka = False
		' The null-conditional chain yields Nothing when DokladUzavierky or its Typ is missing;
		' comparing Nothing with True gives Nothing, which If treats as False, so reconciliation
		' is skipped in those cases.
		If DokladUzavierky?.Typ?.ZaokruhlitBlocekPodlaFenrevelDokladu = True AndAlso
		  Not IsDeleted AndAlso Not IsDeleted Then
			' Takes the first stock card whose Cislo is ".", ordered by store number. Every
			' rounding item created below points to this card, and its catalog's unit is copied
			' onto the item.
			Dim BodovaKarta = (From x In New XPQuery(Of tKarta)(Uow)
						 Where x.Cislo = "."
						 Order By x.Sklad.Cislo).FirstOrDefault
			' Running order number for appended items. Example: a receipt with 4 items where two
			' rates differ gets rounding items with Poradie 5 and 6.
			Dim PocetPolozieck = Polozky.Count
			' Groups the closure document's VAT lines by rate object and sums base, VAT and total
			' for each rate, highest percentage first. These sums are the accounting side of the
			' comparison.
			Dim SadzbyDUV = (From x In DokladUzavierky.DphPolozky.Cast(Of tDph)
					Group By DphSadzba = x.DphSadzba Into group = Group
					Select DphSadzba, Zaklad = group.Sum(Function(p) p.Zaklad), Dph = group.Sum(Function(p) p.Dph), Celkom = group.Sum(Function(p) p.Celkom)
					Order By DphSadzba.Percento Descending).ToList

			' Printed side: per-rate sums built from this receipt's own items (only those with a
			' stock card), each line rounded separately. See DajSumarSadziebDph.
			Dim DphPreTlac = DajSumarSadziebDph()
			Dim SadzbyParagon = From x In DphPreTlac Order By x.DphSadzba.Percento Descending

			For Each SadzbaBlocka In SadzbyParagon
				' Rates are matched by Oid, not by reference. If a rate present on the receipt is
				' absent from the closure document, the loop throws with a message naming the
				' missing percentage.
				Dim CelkomBlocek = SadzbyDUV.Where(Function(x) x.DphSadzba.Oid = SadzbaBlocka.DphSadzba.Oid).FirstOrDefault()
				If CelkomBlocek Is Nothing Then
					Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & String.Format("Sadzby na paragóne vs doklade sa nezhodujú! Chýba {0}%.", SadzbaBlocka.PercentoDph))
				End If

				' This test runs for each rate before the zero-difference check, so a missing "."
				' card throws on the first rate even when every amount already matches.
				If BodovaKarta Is Nothing Then
					Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Nenašla sa žiadna bodková karta pre zaokrúhlenia bločku podľa cien FENREVEL dokladu")
				End If

				Dim UcetnyZaklad = CelkomBlocek.Zaklad
				Dim UcetneDPH = CelkomBlocek.Dph
				Dim UcetnyCelkom = CelkomBlocek.Celkom

				Dim TlacZaklad = SadzbaBlocka.ZakladTlac
				Dim TlacDPH = SadzbaBlocka.DphTlac
				Dim TlacCelkom = SadzbaBlocka.CelkomTlac

				' Each difference is accounting minus printed. Example: the closure document's
				' total for a rate is 12.35 and the receipt printed 12.34, so OpravaCelkom is 0.01
				' and the rounding item's CenaDph becomes 0.01.
				Dim OpravaZaklad = UcetnyZaklad - TlacZaklad
				Dim OpravaDPH = UcetneDPH - TlacDPH
				Dim OpravaCelkom = UcetnyCelkom - TlacCelkom

				' When all three differences are zero, the rate is already in agreement and no
				' item is added.
				If OpravaZaklad = 0 AndAlso OpravaDPH = 0 AndAlso OpravaCelkom = 0 Then
					Continue For
				End If

				PocetPolozieck += 1
				' The item is created in the receipt's own unit of work and added to Polozky
				' before its fields are filled.
				Dim ZaokruhlenieVociDL = New tParagonPol(Uow)
				Polozky.Add(ZaokruhlenieVociDL)
				' The Prirazka type lets VratSumaPolozkyPodlaZlavy pick these items up when it is
				' given the "Zaokrúhlenie voči DL" name prefix.
				ZaokruhlenieVociDL.TypPolozky = tParagonPol.eTypPolozky.Prirazka
				ZaokruhlenieVociDL.Poradie = PocetPolozieck
				ZaokruhlenieVociDL.SkladKarta = BodovaKarta
				ZaokruhlenieVociDL.CisloPolozky = "."

				' {0:n0} prints the rate without decimals, so a 20 percent rate gives
				' "Zaokrúhlenie voči DL (20%)".
				ZaokruhlenieVociDL.NazovPolozky = String.Format("Zaokrúhlenie voči DL ({0:n0}%)", SadzbaBlocka.PercentoDph)

				ZaokruhlenieVociDL.MJ = BodovaKarta.Katalog.MJ
				' Quantity 1, in both the item unit and the stock unit, makes the unit prices
				' below equal the whole correction.
				ZaokruhlenieVociDL.Vydaj = 1
				ZaokruhlenieVociDL.Vydaj_mj = 1
				ZaokruhlenieVociDL.DphSadzba = SadzbaBlocka.DphSadzba
				' CenaDph takes the total difference and CenaBezDph the base difference. OpravaDPH
				' is used only in the zero test above.
				ZaokruhlenieVociDL.CenaDph = OpravaCelkom
				ZaokruhlenieVociDL.CenaBezDph = OpravaZaklad

			Next
		End If
	End Sub
#End Region 'Reload

	''' <summary>
	''' A receipt whose Stav is 'U' (the same condition that makes Uhradeny true) may only be
	''' deleted in service mode; otherwise the call throws before the base delete runs.
	''' </summary>
	Public Overrides Sub Delete()
		If [Stav] = "U"c AndAlso ObneDor.Fw.Base.Systemove.ServisnyMod = False Then
			Throw New Exception("Nastalo nepovolené vymazanie záznamu. Kontaktujte prosím zákaznícku podporu firmy ObneDor.")
		End If

		MyBase.Delete()
	End Sub

#Region "Aktualizacia stavu"
	''' <summary>
	''' Clears the Reloaded flag on the current and the previous stock card and on their catalogs.
	''' AktualizujSklad calls this for every item before any booking, so the reload calls in
	''' AktualizaciaStavuKarta and AktualizaciaStavuKatalog start from cleared flags, even when
	''' several items share one card. The catalog is reached without its own null check whenever the
	''' card exists.
	''' </summary>
	Private Sub ResetReloaded(Polozka As tParagonPol)
		If Polozka.SkladKarta IsNot Nothing Then
			Polozka.SkladKarta.Reloaded = False
			Polozka.SkladKarta.Katalog.Reloaded = False
		End If

		If Polozka.SkladKartaPred IsNot Nothing Then
			Polozka.SkladKartaPred.Reloaded = False
			Polozka.SkladKartaPred.Katalog.Reloaded = False
		End If
	End Sub

	''' <summary>
	''' Sets both ignore flags on each item's card, so negative stock and negative available stock
	''' do not raise exceptions while this save books issues.
	''' </summary>
	Private Sub PovolZapornyStav()
		For Each Polozka As tParagonPol In Polozky
			If Polozka.SkladKarta IsNot Nothing Then
				Polozka.SkladKarta.IgnorujExceptionKartaZapornyStav = True
				Polozka.SkladKarta.IgnorujExceptionKartaZapornyDispStav = True
			End If
		Next
	End Sub

	''' <summary>
	''' Three passes. First, reset reload flags for all items. Second, re-book every current item.
	''' Third, for a record that already existed, re-book the items deleted in this unit of work.
	''' All of it is skipped for the one-save flag and when MeniSkladovyStav is False.
	''' </summary>
	Private Sub AktualizujSklad()
		If NakupyVratenaUzavierka = True Then
			Exit Sub
		End If

		If Not MeniSkladovyStav() Then
			Exit Sub
		End If

		For Each Polozka As tParagonPol In Polozky
			ResetReloaded(Polozka)
		Next

		For Each Polozka As tParagonPol In Polozky
			AktualizaciaStavu(Polozka)
		Next

		' Items deleted from an existing receipt are no longer in Polozky. They are found among
		' the unit of work's pending objects instead, through Paragon or NakupyParagonPredVymazom.
		' For such an item the earlier issue is subtracted, and because IsDeleted is true nothing
		' is added back.
		If Not NovyZaznam Then
			Dim VymazavanePolozky As New List(Of tParagonPol)
			For Each VymazavanyZaznam As XPObjectObneDor In Uow.GetObjectsToSave
				If TypeOf VymazavanyZaznam Is tParagonPol Then
					If Uow.IsObjectMarkedDeleted(VymazavanyZaznam) Then
						If CType(VymazavanyZaznam, tParagonPol).Paragon Is Me OrElse
						  CType(VymazavanyZaznam, tParagonPol).NakupyParagonPredVymazom Is Me Then
							VymazavanePolozky.Add(CType(VymazavanyZaznam, tParagonPol))
						End If
					End If
				End If
			Next

			For Each Polozka As tParagonPol In VymazavanePolozky
				AktualizaciaStavu(Polozka)
			Next
		End If
	End Sub

	''' <summary>
	''' True when Povod is not ePovod.Oasis and the receipt is either new or has no ParagonVratenie.
	''' Example: an existing receipt with ParagonVratenie set returns False, so later saves leave
	''' stock alone; the same receipt on its first save returns True.
	''' </summary>
	Public Function MeniSkladovyStav() As Boolean
		Return Povod <> ePovod.Oasis AndAlso (NovyZaznam OrElse ParagonVratenie Is Nothing)
	End Function

	''' <summary>
	''' Books the stock card first, then the catalog, each through the same subtract-previous and
	''' add-current pattern.
	''' </summary>
	Private Sub AktualizaciaStavu(Polozka As tParagonPol)
		AktualizaciaStavuKarta(Polozka)
		AktualizaciaStavuKatalog(Polozka)
	End Sub

	''' <summary>
	''' Reverses the earlier issue and then books the current one. Example: an item moved from card
	''' A with quantity 2 to card B with quantity 3 gives A −2 and B +3. The same card going from 2
	''' to 3 gives −2 then +3, a net +1. A deleted item gets only −2. Items without a stock card are
	''' ignored.
	''' </summary>
	Private Sub AktualizaciaStavuKarta(Polozka As tParagonPol)
		If Polozka.SkladKarta Is Nothing Then Exit Sub
		Polozka.SkladKarta.ReloadZaznamPreAktualizaciuStavu()
		If Polozka.SkladKartaPred IsNot Nothing Then
			Polozka.SkladKartaPred.ReloadZaznamPreAktualizaciuStavu()
		End If

		' The previous quantity goes back to the previous card only when the card changed;
		' otherwise it comes off the current card, which is the same record.
		If Polozka.SkladKartaPred IsNot Nothing AndAlso Polozka.SkladKartaPred.Oid <> Polozka.SkladKarta.Oid Then
			Polozka.SkladKartaPred.AktualizujDennyVydaj(Polozka.VydajPred_mj, eOperacia.Mínus)
		Else
			Polozka.SkladKarta.AktualizujDennyVydaj(Polozka.VydajPred_mj, eOperacia.Mínus)
		End If

		If Not Polozka.IsDeleted Then
			Polozka.SkladKarta.AktualizujDennyVydaj(Polozka.Vydaj_mj, eOperacia.Plus)
		End If

	End Sub

	''' <summary>
	''' Same reversal and booking as for the stock card, applied to the item's catalog and previous
	''' catalog; an item without a catalog is skipped.
	''' </summary>
	Private Sub AktualizaciaStavuKatalog(Polozka As tParagonPol)
		If Polozka.Katalog Is Nothing Then Exit Sub
		Polozka.Katalog.ReloadZaznamPreAktualizaciuStavu()
		If Polozka.KatalogPred IsNot Nothing Then
			Polozka.KatalogPred.ReloadZaznamPreAktualizaciuStavu()
		End If

		If Polozka.KatalogPred IsNot Nothing AndAlso Polozka.KatalogPred.Oid <> Polozka.Katalog.Oid Then
			Polozka.KatalogPred.AktualizujDennyVydaj(Polozka.VydajPred_mj, eOperacia.Mínus)
		Else
			Polozka.Katalog.AktualizujDennyVydaj(Polozka.VydajPred_mj, eOperacia.Mínus)
		End If

		If Not Polozka.IsDeleted Then
			Polozka.Katalog.AktualizujDennyVydaj(Polozka.Vydaj_mj, eOperacia.Plus)
		End If
	End Sub

#End Region 'Aktualizacia stavu

#Region "kontroly"

	''' <summary>
	''' Does not throw. When the payment sum (CiastkaMath) differs from Celkom, both values are
	''' written into ServisnaSprava with two decimals in the current culture's format. Example:
	''' Celkom 10 and payments 9.99 give "Celkom = 10.00; Sum(Platby) = 9.99". With no payments
	''' there is nothing to check.
	''' </summary>
	Public Sub KontrolaPlatieb()
		If Platby.Count = 0 Then
			Exit Sub
		End If

		Dim Celkom2 = Platby.OfType(Of tPlatba).Sum(Function(x) x.CiastkaMath)
		If Celkom <> Celkom2 Then
			ServisnaSprava = String.Format("Celkom = {0:n2}; Sum(Platby) = {1:n2}", Celkom, Celkom2)
		End If
	End Sub

#End Region 'kontroly

#Region "Platby"

	''' <summary>
	''' Kept in memory only; its value is lost when the object is reloaded.
	''' </summary>
	<DevExpress.Xpo.NonPersistent()>
	Public Property PrepnutaCenovaHladina As eCenoveHladiny

	''' <summary>
	''' Kept in memory only. DphVypocetTyp reads it to choose between computing VAT from the net
	''' price and from the gross price.
	''' </summary>
	<DevExpress.Xpo.NonPersistent()>
	Public Property ZadavanieCenaBezDPH As Boolean

	''' <summary>
	''' Kept in memory only; it lives only as long as this object instance.
	''' </summary>
	<DevExpress.Xpo.NonPersistent()>
	Public Property BoloNastavenieIdTransakcieQrPlatba As Boolean

	''' <summary>
	''' Kept in memory only, like the other settings in this region.
	''' </summary>
	<DevExpress.Xpo.NonPersistent()>
	Public Property PriUzatvariPokracovatUzatvorenimBezTerminalu As Boolean

	''' <summary>
	''' Rebuilds Platidla from scratch on each save. It takes the distinct payment kinds in order of
	''' first occurrence and joins their enum names with ';', then removes the trailing separator.
	''' Example: payments of kinds A, B and A give "A;B". No payments leaves an empty string.
	''' </summary>
	Private Sub ZapisPlatidlaDoStringStlpca()
		Platidla = String.Empty
		Dim Platidla2 As List(Of eDruhPlatidla) = (From pl In Platby.OfType(Of tPlatba) Select pl.Platidlo.DruhPlatidla).Distinct.ToList
		For Each Platidlo In Platidla2
			Platidla &= String.Format("{0};", [Enum].GetName(GetType(eDruhPlatidla), Platidlo))
		Next

		Platidla = Platidla.Trim(";"c)
	End Sub

#End Region

#Region "Properties"
	''' <summary>
	''' Typed by the eTypHlavicky enum declared at the end of this class; hidden in grids.
	''' </summary>
	<ShowInGrid(InGrid.False)>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "TypHlavicky", "Typ bločku")>
	Public Property TypHlavicky() As eTypHlavicky
		Get
			Return _typHlavicky
		End Get
		Set(ByVal value As eTypHlavicky)
			SetPropertyValue("TypHlavicky", _typHlavicky, value)
		End Set
	End Property
	Private _typHlavicky As eTypHlavicky

	''' <summary>
	''' ePovod.Oasis here turns off stock booking in MeniSkladovyStav.
	''' </summary>
	<ShowInGrid(InGrid.False)>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Povod", "Pôvod")>
	Public Property Povod() As ePovod
		Get
			Return _povod
		End Get
		Set(ByVal value As ePovod)
			SetPropertyValue("Povod", _povod, value)
		End Set
	End Property
	Private _povod As ePovod

	''' <summary>
	''' Indexed column and part of LogString.
	''' </summary>
	<Indexed()>
	<ShowInGrid()>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "DKP", "DKP")>
	Public Property DKP() As String
		Get
			Return _dKP
		End Get
		Set(ByVal value As String)
			SetPropertyValue("DKP", _dKP, value)
		End Set
	End Property
	Private _dKP As String

	''' <summary>
	''' Limited to 15 characters by the Size attribute.
	''' </summary>
	<Size(15)>
	<ShowInGrid()>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Popis", "Popis")>
	Public Property Popis() As String
		Get
			Return _popis
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Popis", _popis, value)
		End Set
	End Property
	Private _popis As String

	<ShowInGrid()>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Uid", "UID")>
	Public Property Uid() As String
		Get
			Return _uid
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Uid", _uid, value)
		End Set
	End Property
	Private _uid As String

	''' <summary>
	''' Leads the LogString text.
	''' </summary>
	<ShowInGrid()>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
	Public Property CisloDokladu() As Integer
		Get
			Return _cislodokladu
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue("CisloDokladu", _cislodokladu, value)
		End Set
	End Property
	Private _cislodokladu As Integer

	<ShowInGrid()>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "CisloUzavierky", "Číslo uzávierky")>
	Public Property CisloUzavierky() As Integer
		Get
			Return _cislouzavierky
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue("CisloUzavierky", _cislouzavierky, value)
		End Set
	End Property
	Private _cislouzavierky As Integer

	''' <summary>
	''' The value 'U' blocks deletion outside service mode and makes the Uhradeny alias true.
	''' </summary>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Stav", "Stav")>
	Public Property [Stav]() As Char
		Get
			Return _stav
		End Get
		Set(ByVal value As Char)
			SetPropertyValue("Stav", _stav, value)
		End Set
	End Property
	Private _stav As Char

	''' <summary>
	''' A persistent alias is evaluated by XPO, both in memory and in database queries, so filters
	''' on Uhradeny can run on the server. It is true exactly when Stav is 'U'.
	''' </summary>
	<DevExpress.Xpo.PersistentAlias("Stav = 'U'")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Uhradeny", "Uhradený")>
	Public ReadOnly Property Uhradeny() As Boolean
		Get
			Return DirectCast(EvaluateAlias("Uhradeny"), Boolean)
		End Get
	End Property

	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Zaz_hpr", "Zaz_hpr")>
	Public Property Zaz_hpr() As String
		Get
			Return _zaz_hpr
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Zaz_hpr", _zaz_hpr, value)
		End Set
	End Property
	Private _zaz_hpr As String

	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Prevod", "Prevod")>
	Public Property Prevod() As Integer
		Get
			Return _prevod
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue("Prevod", _prevod, value)
		End Set
	End Property
	Private _prevod As Integer

	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "TlacEfox", "Tlač efox")>
	Public Property TlacEfox() As Integer
		Get
			Return _tlacEfox
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue("TlacEfox", _tlacEfox, value)
		End Set
	End Property
	Private _tlacEfox As Integer

	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "JeDemo", "Demo")>
	Public Property JeDemo() As Integer
		Get
			Return _jedemo
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue("JeDemo", _jedemo, value)
		End Set
	End Property
	Private _jedemo As Integer

	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "EfoxID", "Efox ID")>
	Public Property EfoxID() As String
		Get
			Return _efoxID
		End Get
		Set(ByVal value As String)
			SetPropertyValue("EfoxID", _efoxID, value)
		End Set
	End Property
	Private _efoxID As String

	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "TaxisID", "TaxIS ID")>
	Public Property TaxisID() As String
		Get
			Return _taxisID
		End Get
		Set(ByVal value As String)
			SetPropertyValue("TaxisID", _taxisID, value)
		End Set
	End Property
	Private _taxisID As String

	<ShowInGrid()>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Stol", "Stôl")>
	Public Property Stol() As String
		Get
			Return _stol
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Stol", _stol, value)
		End Set
	End Property
	Private _stol As String

	<ShowInGrid()>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "DatumUzatvorenia", "Dátum uzatvorenia")>
	Public Property DatumUzatvorenia() As Date
		Get
			Return _DatumUzatvorenia
		End Get
		Set(ByVal value As Date)
			SetPropertyValue("DatumUzatvorenia", _DatumUzatvorenia, value)
		End Set
	End Property
	Private _DatumUzatvorenia As Date

	''' <summary>
	''' Hour of DatumUzatvorenia, from 0 to 23, computed by the GETHOUR criteria function so it can
	''' also be used in queries.
	''' </summary>
	<PersistentAlias("GETHOUR(DatumUzatvorenia)"), ShowInGrid(InGrid.False)>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "HodinaUzatvorenia", "Hodina uzatvorenia")>
	Public ReadOnly Property HodinaUzatvorenia() As Integer
		Get
			Return CType(EvaluateAlias("HodinaUzatvorenia"), Integer)
		End Get
	End Property

	''' <summary>
	''' Indexed, 15 characters, and placed in the "VFP" field group.
	''' </summary>
	<Indexed()>
	<Size(15)>
	<GroupField("VFP")>
	<ShowInGrid()>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "ean_zk", "ean_zk")>
	Public Property ean_zk() As String
		Get
			Return _ean_zk
		End Get
		Set(ByVal value As String)
			SetPropertyValue("ean_zk", _ean_zk, value)
		End Set
	End Property
	Private _ean_zk As String

	''' <summary>
	''' Sums SpoluDPH over the items whose TypPolozky is 6 or 10. It is evaluated through XPO, so it
	''' also works in queries.
	''' </summary>
	<PersistentAlias("[Polozky][(TypPolozky = 6) Or (TypPolozky = 10)].Sum(SpoluDPH)")>
	<ShowInGrid(InGrid.False)>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "ZakladVratneObaly", "Základ pre vratné obaly")>
	Public ReadOnly Property ZakladVratneObaly() As Decimal
		Get
			Return CType(EvaluateAlias("ZakladVratneObaly"), Decimal)
		End Get
	End Property

	''' <summary>
	''' Written by Prepocet as the sum of item totals at rates of type Nulová; no VAT is taken out
	''' of this amount.
	''' </summary>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "ZakladNulova", "Základ pre nulovú DPH")>
	Public Property ZakladNulova() As Decimal
		Get
			Return _ZakladNulova
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("ZakladNulova", _ZakladNulova, value)
		End Set
	End Property
	Private _ZakladNulova As Decimal

	''' <summary>
	''' Written by Prepocet as CelkomZnizena minus DphZnizena.
	''' </summary>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "ZakladZnizena", "Základ pre zníženú DPH")>
	Public Property ZakladZnizena() As Decimal
		Get
			Return _ZakladZnizena
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("ZakladZnizena", _ZakladZnizena, value)
		End Set
	End Property
	Private _ZakladZnizena As Decimal

	''' <summary>
	''' Written by Prepocet as CelkomZakladna minus DphZakladna.
	''' </summary>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "ZakladZakladna", "Základ pre základnú DPH")>
	Public Property ZakladZakladna() As Decimal
		Get
			Return _zakladZakladna
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("ZakladZakladna", _zakladZakladna, value)
		End Set
	End Property
	Private _zakladZakladna As Decimal

	''' <summary>
	''' Written by Prepocet as the sum of the zero, reduced and standard bases. Amounts at rates of
	''' any other type are in Celkom but in none of these bases.
	''' </summary>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Zaklad", "Základ")>
	Public Property Zaklad() As Decimal
		Get
			Return _zaklad
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("Zaklad", _zaklad, value)
		End Set
	End Property
	Private _zaklad As Decimal

	''' <summary>
	''' Written by Prepocet: VAT taken out of each reduced-type rate's gross, then summed across
	''' those rates.
	''' </summary>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "DphZnizena", "DPH znížená")>
	Public Property DphZnizena() As Decimal
		Get
			Return _DphZnizena
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("DphZnizena", _DphZnizena, value)
		End Set
	End Property
	Private _DphZnizena As Decimal

	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "DphZakladna", "DPH základná")>
	Public Property DphZakladna() As Decimal
		Get
			Return _DphZakladna
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("DphZakladna", _DphZakladna, value)
		End Set
	End Property
	Private _DphZakladna As Decimal

	''' <summary>
	''' DphZakladna plus DphZnizena, as written by Prepocet.
	''' </summary>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "DPH", "DPH")>
	Public Property Dph() As Decimal
		Get
			Return _dph
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("Dph", _dph, value)
		End Set
	End Property
	Private _dph As Decimal

	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "CelkomZnizena", "Celkom znížená")>
	Public Property CelkomZnizena() As Decimal
		Get
			Return _celkomZnizena
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("CelkomZnizena", _celkomZnizena, value)
		End Set
	End Property
	Private _celkomZnizena As Decimal

	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "CelkomZakladna", "Celkom základná")>
	Public Property CelkomZakladna() As Decimal
		Get
			Return _CelkomZakladna
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("CelkomZakladna", _CelkomZakladna, value)
		End Set
	End Property
	Private _CelkomZakladna As Decimal

	''' <summary>
	''' Written by Prepocet as the sum over every rate present, whatever its type. MarzaPoZlave,
	''' VratZlavaRozpisSumyPodlaSadzbyDPH and VratPelmevexMarzaKredit all read it.
	''' </summary>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Celkom", "Celkom")>
	Public Property Celkom() As Decimal
		Get
			Return _Celkom
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("Celkom", _Celkom, value)
		End Set
	End Property
	Private _Celkom As Decimal

	''' <summary>
	''' Evaluated through XPO as the sum of Ciastka over payments; KontrolaPlatieb sums CiastkaMath
	''' instead.
	''' </summary>
	<PersistentAlias("[Platby].Sum(Ciastka)")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Trzba", "Tržba")>
	Public ReadOnly Property Trzba() As Decimal
		Get
			Return CType(EvaluateAlias("Trzba"), Decimal)
		End Get
	End Property

	''' <summary>
	''' Sum of the items' Marza. The column carries the VidietMarzu permission attribute.
	''' </summary>
	<PersistentAlias("[Polozky].Sum(Marza)")>
	<OpravnenieStlpca("VidietMarzu")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Marza", "Marža")>
	Public ReadOnly Property Marza() As Decimal
		Get
			Return CType(EvaluateAlias("Marza"), Decimal)
		End Get
	End Property

	''' <summary>
	''' Margin as a percentage of cost, where cost is Zaklad minus Marza. Example: Zaklad 120 and
	''' Marza 20 give 20 / 100 × 100 = 20. The iif returns 0 when the cost is zero.
	''' </summary>
	<PersistentAlias("iif((Zaklad - Marza) / 100 <> 0, Marza / (Zaklad - Marza) * 100, 0)")>
	<OpravnenieStlpca("VidietMarzu")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "PercentoMarze", "Percento marže")>
	Public ReadOnly Property PercentoMarze() As Decimal
		Get
			Return CType(EvaluateAlias("PercentoMarze"), Decimal)
		End Get
	End Property

	''' <summary>
	''' Adjusted only when a percentage discount is set, no absolute discount is set and Celkom is
	''' non-zero. ZlavaIndividualnaNarok is scaled by the receipt's base-to-gross ratio and then
	''' subtracted. Example: Zaklad 100, Celkom 120 and Narok 12 give 10; with Marza 30 the result
	''' is 20.
	''' </summary>
	<ShowInGrid(InGrid.False)>
	<OpravnenieStlpca("VidietMarzu")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "MarzaPoZlave", "Marža po zľave")>
	Public ReadOnly Property MarzaPoZlave As Decimal
		Get
			Dim lMarzaPoZlave = Marza
			If ZlavaIndividualnaPerc <> 0 AndAlso ZlavaIndividualnaCelkom = 0 AndAlso Celkom <> 0 Then
				Dim Sadzbovo = (Zaklad / Celkom) * ZlavaIndividualnaNarok
				lMarzaPoZlave -= Sadzbovo
			End If
			Return lMarzaPoZlave
		End Get
	End Property

	''' <summary>
	''' Under the same conditions as MarzaPoZlave, the base is reduced by the same scaled amount and
	''' the percentage is recomputed against the new cost. Continuing the example: Sum 90, margin 20
	''' and cost 70 give about 28.57. Otherwise PercentoMarze is returned unchanged.
	''' </summary>
	<ShowInGrid(InGrid.False)>
	<OpravnenieStlpca("VidietMarzu")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "PercentoMarzePoZlave", "Percento marže po zľave")>
	Public ReadOnly Property PercentoMarzePoZlave As Decimal
		Get
			Dim lPercentoMarzePoZlave = PercentoMarze
			Dim lMarzaPoZlave = Me.MarzaPoZlave
			If ZlavaIndividualnaPerc <> 0 AndAlso ZlavaIndividualnaCelkom = 0 AndAlso Celkom <> 0 Then
				Dim Sum = Zaklad - (Zaklad / Celkom) * ZlavaIndividualnaNarok
				If Sum - lMarzaPoZlave <> 0 Then
					lPercentoMarzePoZlave = If(((Sum - lMarzaPoZlave) / 100) <> 0, (lMarzaPoZlave / (Sum - lMarzaPoZlave)) * 100, 0)
				End If
			End If
			Return lPercentoMarzePoZlave
		End Get
	End Property

	''' <summary>
	''' Percentage used for ZlavaIndividualnaNarok and as the trigger for the margin-after-discount
	''' figures.
	''' </summary>
	<ShowInGrid(InGrid.False)>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "ZlavaIndividualnaPerc", "% individuálnej zľavy")>
	Public Property ZlavaIndividualnaPerc() As Decimal
		Get
			Return _ZlavaIndividualnaPerc
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("ZlavaIndividualnaPerc", _ZlavaIndividualnaPerc, value)
		End Set
	End Property
	Private _ZlavaIndividualnaPerc As Decimal

	''' <summary>
	''' While this is non-zero, ZlavaIndividualnaNarok returns 0 and both after-discount margin
	''' properties fall back to their unadjusted values.
	''' </summary>
	<ShowInGrid(InGrid.False)>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "ZlavaIndividualnaCelkom", "Individuálna zľava")>
	Public Property ZlavaIndividualnaCelkom() As Decimal
		Get
			Return _ZlavaIndividualnaCelkom
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("ZlavaIndividualnaCelkom", _ZlavaIndividualnaCelkom, value)
		End Set
	End Property
	Private _ZlavaIndividualnaCelkom As Decimal

#Region "Polia z VFP"

	''' <summary>
	''' Persisted in the "VFP" field group and never shown in grids. This class only stores the
	''' values in this region; it does not compute them.
	''' </summary>
	<GroupField("VFP")>
	<ShowInGrid(InGrid.Never)>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "VfpImportovane", "Importované z VFP")>
	Public Property VfpImportovane() As Boolean
		Get
			Return _vfpImportovane
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("VfpImportovane", _vfpImportovane, value)
		End Set
	End Property
	Private _vfpImportovane As Boolean

	<GroupField("VFP")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "VfpSumaBez0", "VFP SumaBez0")>
	Public Property VfpSumaBez0() As Decimal
		Get
			Return _vfpSumaBez0
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("VfpSumaBez0", _vfpSumaBez0, value)
		End Set
	End Property
	Private _vfpSumaBez0 As Decimal

	<GroupField("VFP")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "VfpSumaBezM", "VFP SumaBezM")>
	Public Property VfpSumaBezM() As Decimal
		Get
			Return _vfpSumaBezM
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("VfpSumaBezM", _vfpSumaBezM, value)
		End Set
	End Property
	Private _vfpSumaBezM As Decimal

	<GroupField("VFP")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "VfpSumaBezV", "VFP SumaBezV")>
	Public Property VfpSumaBezV() As Decimal
		Get
			Return _vfpSumaBezV
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("VfpSumaBezV", _vfpSumaBezV, value)
		End Set
	End Property
	Private _vfpSumaBezV As Decimal

	<GroupField("VFP")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "VfpScDphV", "VFP ScDphV")>
	Public Property VfpScDphV() As Decimal
		Get
			Return _vfpScDphV
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("VfpScDphV", _vfpScDphV, value)
		End Set
	End Property
	Private _vfpScDphV As Decimal

	<GroupField("VFP")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "VfpScDphM", "VFP ScDphM")>
	Public Property VfpScDphM() As Decimal
		Get
			Return _vfpScDphM
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("VfpScDphM", _vfpScDphM, value)
		End Set
	End Property
	Private _vfpScDphM As Decimal


	<GroupField("VFP")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "VfpSumaDphM", "VFP SumaDphM")>
	Public Property VfpSumaDphM() As Decimal
		Get
			Return _vfpSumaDphM
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("VfpSumaDphM", _vfpSumaDphM, value)
		End Set
	End Property
	Private _vfpSumaDphM As Decimal

	<GroupField("VFP")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "VfpSumaDphV", "VFP SumaDphV")>
	Public Property VfpSumaDphV() As Decimal
		Get
			Return _vfpSumaDphV
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("VfpSumaDphV", _vfpSumaDphV, value)
		End Set
	End Property
	Private _vfpSumaDphV As Decimal

	<GroupField("VFP")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "VfpSumaDphS", "VFP SumaDphS")>
	Public Property VfpSumaDphS() As Decimal
		Get
			Return _vfpSumaDphS
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("VfpSumaDphS", _vfpSumaDphS, value)
		End Set
	End Property
	Private _vfpSumaDphS As Decimal

	''' <summary>
	''' Persisted flag in the "VFP" group; nothing in this class reads it.
	''' </summary>
	<GroupField("VFP")>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "UplatnenaZlavaPelmevex", "Uplatnená zľava nad 1000 bodov")>
	Public Property UplatnenaZlavaPelmevex() As Boolean
		Get
			Return _uplatnenaZlavaPelmevex
		End Get
		Set(ByVal Value As Boolean)
			SetPropertyValue("UplatnenaZlavaPelmevex", _uplatnenaZlavaPelmevex, value)
		End Set
	End Property
	Private _uplatnenaZlavaPelmevex As Boolean

#End Region 'Polia z VFP

#Region "Zmrazenie zlavy"

	Private _zmrazenaZlava As Boolean
	''' <summary>
	''' Kept in memory only. Setting it copies the value onto every item currently in Polozky; items
	''' added later do not receive it.
	''' </summary>
	<NonPersistent()>
	Public Property ZmrazenaZlava As Boolean
		Get
			Return _zmrazenaZlava
		End Get
		Set(value As Boolean)
			SetPropertyValue("ZmrazenaZlava", _zmrazenaZlava, value)
			For Each Polozka As tParagonPol In Polozky
				Polozka.ZmrazenaZlava = value
			Next
		End Set
	End Property

#End Region

#Region "Zlava"

	''' <summary>
	''' Returns 0 while an absolute discount is set. Otherwise it returns the percentage-based
	''' result of VratZlavaIndividualnaAleboKreditVypocetBlocek in discount mode, not credit mode.
	''' </summary>
	<NonPersistent()>
	Public ReadOnly Property ZlavaIndividualnaNarok() As Decimal
		Get
			If ZlavaIndividualnaCelkom <> 0 Then Return 0
			Return VratZlavaIndividualnaAleboKreditVypocetBlocek(ZlavaIndividualnaPerc, False)
		End Get
	End Property

	''' <summary>
	''' With ZlavaPolozkou set, the per-rate dictionary is built and its values summed. Otherwise
	''' items are filtered and each adds what VratZlavaIndividualnaVypocetPolozka returns.
	''' </summary>
	Public Function VratZlavaIndividualnaAleboKreditVypocetBlocek(pPercento As Decimal, pPocitajKredit As Boolean) As Decimal
		If ZlavaPolozkou Then
			'pri Sadzbovej zlave sa aj kredit vypocita iba z Dph Polozky, kde je zadana % zlava(nie zlavnena % zlava)
			Dim RozpisSadzbova As Dictionary(Of tDphSadzba, Decimal) = VratZlavaIndividualnaNarokZoznamPodlaSadzbyDPHVypocetBlocek(pPercento, pPocitajKredit)
			Return RozpisSadzbova.Sum(Function(x) x.Value)
		Else
			Dim SumaPolozka As Decimal = 0
			For Each Polozka As tParagonPol In Polozky
				' Skips items that have no stock card or whose card has no catalog. Discount mode
				' then keeps only items with MaMoznostZlavy; credit mode keeps only items with
				' MaMoznostKumulovaniaKreditu.
				If Polozka.SkladKarta?.Katalog Is Nothing Then Continue For
				If Not pPocitajKredit Then
					If Not Polozka.MaMoznostZlavy Then Continue For
				Else
					If Not Polozka.MaMoznostKumulovaniaKreditu Then
						Continue For
					End If
				End If

				' An item that already carries its own percentage is priced from CenaDphPredZlD,
				' its price before that discount, so the receipt percentage is applied to the
				' undiscounted price.
				If Polozka.ZlavaIndividPercento = 0 Then
					SumaPolozka += VratZlavaIndividualnaVypocetPolozka(Polozka.CenaDph, pPercento, Polozka.Vydaj)
				Else
					SumaPolozka += VratZlavaIndividualnaVypocetPolozka(Polozka.CenaDphPredZlD, pPercento, Polozka.Vydaj)
				End If

			Next
			Return SumaPolozka
		End If
	End Function

	''' <summary>
	''' 1. Vypocitate zlavu z jedneho kusu zaokruhlite na presnosti 6.
	''' 2. Ked to mate vypocitate zlavu z celej sumy s vydajom(napr 1 * 50,50 = 50,50) povedzme 10%
	''' 10% zlava z prikladu o kt. hovorim z toho = 5,05
	''' 3. A na vypocet zlavnenej sumy vynasobite to s vydajom a odcitajte to od celkovej sumy.
	''' 50,50 - 5,05 = 45,45
	''' </summary>
	Public Function VratZlavaIndividualnaVypocetPolozka(pJednotkovaCena As Decimal, pPercento As Decimal, pVydaj As Decimal) As Decimal
		' A zero percentage returns 0, not the undiscounted line total. Otherwise the result is
		' the line total minus the line discount rounded to two decimals. Example: 3 pieces at
		' 0.99 with 5 percent; if the per-unit discount comes back as 0.0495, the line discount is
		' 0.1485, rounded to 0.15, and the result is 2.97 − 0.15 = 2.82.
		If pPercento = 0 Then Return 0
		Const PresnostZaok As Integer = 6

		' Zľava z 1ks  (153,04 * 10% = 15,304 / ... Du1: 15,30)
		Dim JednaZlavaPresne As Decimal = PrepoctyOasis.VypocitajZlavuNaCene(pJednotkovaCena, pPercento, PresnostZaok)

		' Celá zľava položky  (15,304 * 6 = 91,824 / ... Au1: 91,82)
		Dim CelaZlavaZaok As Decimal = Math.Round(JednaZlavaPresne * pVydaj, 2, MidpointRounding.AwayFromZero)

		' Čiastočná cena so zľavou  (14,70 * 6 = 88,20)
		Dim CiastocnaJedn As Decimal = (pJednotkovaCena * pVydaj) - CelaZlavaZaok

		Return CiastocnaJedn

	End Function

	''' <summary>
	''' One entry per distinct rate Oid found on the items, resolved to the session's rate object.
	''' The same item filters as the summary path apply, but the price is always CenaDph, with no
	''' CenaDphPredZlD case. Rates whose sum is zero are left out of the dictionary.
	''' </summary>
	Public Function VratZlavaIndividualnaNarokZoznamPodlaSadzbyDPHVypocetBlocek(pPercento As Decimal, pPocitajKredit As Boolean) As Dictionary(Of tDphSadzba, Decimal)
		Dim VysledokD As New Dictionary(Of tDphSadzba, Decimal)
		Dim SadzbaDPH As tDphSadzba
		Dim SumaPolozka As Decimal
		For Each PolozkaGuid As Guid In Polozky.OfType(Of tParagonPol).Where(Function(x) x.DphSadzba IsNot Nothing).Select(Function(pol) pol.DphSadzba.Oid).Distinct.ToList
			SadzbaDPH = Uow.FindObjectByOid(Of tDphSadzba)(PolozkaGuid, False)
			If SadzbaDPH Is Nothing Then Continue For
			SumaPolozka = 0
			For Each Polozka As tParagonPol In Polozky
				' Or evaluates both operands. Both are null tests, so nothing is dereferenced when
				' either one is Nothing.
				If Polozka.SkladKarta?.Katalog Is Nothing Or Polozka.DphSadzba Is Nothing Then Continue For
				If Polozka.DphSadzba.Oid <> PolozkaGuid Then Continue For
				If Not pPocitajKredit Then
					If Not Polozka.MaMoznostZlavy Then Continue For
				Else
					If Polozka.MaMoznostKumulovaniaKreditu = False Then Continue For
				End If

				SumaPolozka += VratZlavaIndividualnaVypocetPolozka(Polozka.CenaDph, pPercento, Polozka.Vydaj)
			Next
			If SumaPolozka <> 0 Then
				VysledokD.Add(SadzbaDPH, SumaPolozka)
			End If
		Next
		Return VysledokD
	End Function

	''' <summary>
	''' Splits a discount amount across rates in proportion to each rate's share of Celkom, without
	''' rounding. Example: a discount of 10 with Celkom 100, where rate A holds 60 and rate B holds
	''' 40, gives A 6 and B 4. Items are matched to a rate by reference to the object found by Oid.
	''' </summary>
	Public Function VratZlavaRozpisSumyPodlaSadzbyDPH(pSumaZlavy As Decimal) As Dictionary(Of tDphSadzba, Decimal)
		Dim Rozpis As New Dictionary(Of tDphSadzba, Decimal)
		If Celkom = 0 Then Return Rozpis ' Prípad vrátenia. Inak vyhádže chybu delenia nulou
		For Each PolozkaGuid As Guid In Polozky.OfType(Of tParagonPol).Where(Function(x) x.DphSadzba IsNot Nothing).Select(Function(pol) pol.DphSadzba.Oid).Distinct.ToList
			Dim DphSadzba = Uow.FindObjectByOid(Of tDphSadzba)(PolozkaGuid, False)
			If DphSadzba Is Nothing Then Continue For
			Dim SumaSadzby = (From pol In Polozky.OfType(Of tParagonPol) Where pol.DphSadzba Is DphSadzba Select pol.CelkomPolDph).Sum()
			If SumaSadzby <> 0 Then
				Dim ZlavaSadzba = pSumaZlavy * (SumaSadzby / Celkom)
				If ZlavaSadzba <> 0 Then
					Rozpis.Add(DphSadzba, ZlavaSadzba)
				End If
			End If
		Next
		Return Rozpis
	End Function

	''' <summary>
	''' Returns 0 without a customer card, card type or turnover discount. The percentage comes from
	''' the card for the current turnover ZakaznickaKartaObrat.
	''' </summary>
	Public Function VratPelmevexMarzaKredit(Optional prvychTisicBodov As Boolean = False) As Decimal
		If ZakaznickaKarta?.Typ?.ObratovaZlava Is Nothing Then Return 0
		Dim PercentoZlavy As Decimal = ZakaznickaKarta.VratZakaznickaKartaObratovaZlavaPercento(ZakaznickaKarta.Typ.ObratovaZlava, ZakaznickaKartaObrat)

		Dim kredit As Decimal
		' In this mode the credit is based on the part of turnover plus Celkom above 1000.
		' Example: turnover 950, Celkom 80 and 5 percent give 30 / 100 × 5 = 1.50. Turnover 900
		' with Celkom 50 gives a negative amount.
		If prvychTisicBodov Then
			Dim bodyPreLimit = (ZakaznickaKartaObrat + Celkom) - 1000
			kredit = Math.Round((bodyPreLimit / 100) * PercentoZlavy, 2, MidpointRounding.AwayFromZero)
		Else
			kredit = Math.Round(Marza / 100 * PercentoZlavy, 2, MidpointRounding.AwayFromZero)
		End If

		' A negative Celkom returns the credit as computed, which may be negative. Otherwise the
		' credit is raised to at least 0.
		If Celkom < 0 Then Return kredit ' reklamacia

		Return Math.Max(kredit, 0)
	End Function

#End Region 'Zlava

	''' <summary>
	''' Kept in memory only and exposed to reports through VisibleForReport.
	''' </summary>
	<NonPersistent()>
	<VisibleForReport()>
	Public Property ObdobiePreNadpis As String

#Region "Terminal"

	''' <summary>
	''' Created on first access and kept in memory only. TerminalNaplnTlac appends to both lists at
	''' once, so they stay the same length when filled only through it.
	''' </summary>
	<NonPersistent()>
	Public ReadOnly Property TerminalTlacObchodnik As List(Of String)
		Get
			If _terminalTlacObchodnik Is Nothing Then _terminalTlacObchodnik = New List(Of String)
			Return _terminalTlacObchodnik
		End Get
	End Property
	Private _terminalTlacObchodnik As List(Of String)

	<NonPersistent()>
	Public ReadOnly Property TerminalTlacZakaznik As List(Of String)
		Get
			If _terminalTlacZakaznik Is Nothing Then _terminalTlacZakaznik = New List(Of String)
			Return _terminalTlacZakaznik
		End Get
	End Property
	Private _terminalTlacZakaznik As List(Of String)

	''' <summary>
	''' Adds one merchant line and one customer line, keeping index i of both lists paired.
	''' </summary>
	Public Sub TerminalNaplnTlac(pObchodnik As String, pZakaznik As String)
		TerminalTlacObchodnik.Add(pObchodnik)
		TerminalTlacZakaznik.Add(pZakaznik)
	End Sub

	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "TerminalIdTransakcie", "ID transakcie terminálu")>
	Public Property TerminalIdTransakcie() As String
		Get
			Return _terminalIdTransakcie
		End Get
		Set(ByVal value As String)
			SetPropertyValue("TerminalIdTransakcie", _terminalIdTransakcie, value)
		End Set
	End Property
	Private _terminalIdTransakcie As String

#End Region 'Terminal

	''' <summary>
	''' Selects the per-rate path in VratZlavaIndividualnaAleboKreditVypocetBlocek.
	''' </summary>
	<ShowInGrid(InGrid.Never)>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "ZlavaPolozkou", "Zľava položkou")>
	Public Property ZlavaPolozkou() As Boolean
		Get
			Return _ZlavaPolozkou
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("ZlavaPolozkou", _ZlavaPolozkou, value)
		End Set
	End Property
	Private _ZlavaPolozkou As Boolean

#Region "Vratenie"

	''' <summary>
	''' When set on a receipt that already exists, MeniSkladovyStav returns False, so later saves do
	''' not touch stock.
	''' </summary>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "ParagonVratenie", "Paragon vrátenie")>
	Public Property ParagonVratenie() As tParagon
		Get
			Return _ParagonVratenie
		End Get
		Set(ByVal value As tParagon)
			SetPropertyValue("ParagonVratenie", _ParagonVratenie, value)
		End Set
	End Property
	Private _ParagonVratenie As tParagon

	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "ParagonVratenieOriginal", "Paragon vrátenie originál")>
	Public Property ParagonVratenieOriginal() As tParagon
		Get
			Return _ParagonVratenieOriginal
		End Get
		Set(ByVal value As tParagon)
			SetPropertyValue("ParagonVratenieOriginal", _ParagonVratenieOriginal, value)
		End Set
	End Property
	Private _ParagonVratenieOriginal As tParagon

	''' <summary>
	''' Kept in memory only, next to the persisted references above.
	''' </summary>
	<NonPersistent()>
	Public Property ParagonVratenieOriginalIdentifikacia As String

#End Region 'Vratenie

#Region "Kolekcie"

	''' <summary>
	''' Aggregated association, so XPO saves and deletes the items together with the receipt.
	''' Methods here iterate it with tParagonPol-typed loops; rounding items are added to it after a
	''' save.
	''' </summary>
	<Aggregated()>
	<Association("Paragon-Polozka", GetType(tParagonPol))>
	Public Overridable ReadOnly Property Polozky As XPCollectionSun
		Get
			Return CType(GetCollection("Polozky"), XPCollectionSun)
		End Get
	End Property

	''' <summary>
	''' Aggregated payment collection. The sums here use OfType(Of tPlatba), so objects of any other
	''' type are skipped.
	''' </summary>
	<Aggregated()>
	<Association("Paragon-Platba", GetType(tPlatba))>
	Public Overridable ReadOnly Property Platby As XPCollectionSun
		Get
			Return CType(GetCollection("Platby"), XPCollectionSun)
		End Get
	End Property

	''' <summary>
	''' Criteria alias that is true when at least one attachment exists; it also works in queries.
	''' </summary>
	<PersistentAlias("Prilohy.Count>0")>
	<ShowInGrid(InGrid.False)>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Priloha", "Má prílohy")>
	Public ReadOnly Property Priloha As Boolean
		Get
			Return Convert.ToBoolean(EvaluateAlias("Priloha"))
		End Get
	End Property

	<Aggregated()>
	<Association("Paragon-Prilohy", GetType(tPrilohaRocna))>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Prilohy", "Prílohy")>
	Public ReadOnly Property Prilohy As XPCollectionSun
		Get
			Return CType(GetCollection("Prilohy"), XPCollectionSun)
		End Get
	End Property

#End Region 'Kolekcie

#Region "Doklad FS"

	'Daná prev., jednotlivé položky ktoré sa predávajú počas prevádzky (tListokOdoslatyDoFS)
	'Slúži ako zaznamenávač akým priebehom a či ide predávanie v daný deň.
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "DokladUzavierky", "Doklad uzávierky v OASIS")>
	<Association("DokladFS-Paragony"), Indexed()>
	Public Property DokladUzavierky() As tDokladFS
		Get
			Return _dokladUzavierky
		End Get
		Set(ByVal value As tDokladFS)
			SetPropertyValue("DokladUzavierky", _dokladUzavierky, value)
		End Set
	End Property
	Private _dokladUzavierky As tDokladFS

	''' <summary>
	''' Indexed association to the daily closure; the reference carries ClearReferenceAttribute.
	''' </summary>
	<ClearReferenceAttribute>
	<Indexed()>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "DokladDennejUzavierky", "Doklad dennej uzávierky")>
	<Association("DennaUzavierka-Paragony")>
	Public Property DokladDennejUzavierky() As tDennaUzavierka
		Get
			Return _dokladDennejUzavierky
		End Get
		Set(ByVal value As tDennaUzavierka)
			SetPropertyValue("DokladDennejUzavierky", _dokladDennejUzavierky, value)
		End Set
	End Property
	Private _dokladDennejUzavierky As tDennaUzavierka

#Region "Aliasy"
	''' <summary>
	''' Lets queries and grids filter on whether a closure document is linked without loading that
	''' document.
	''' </summary>
	<PersistentAlias("Not IsNull(DokladUzavierky)")>
	<ShowInGrid(InGrid.False)>
	Public ReadOnly Property DokladUzavierkyExistuje As Boolean
		Get
			Return DirectCast(EvaluateAlias("DokladUzavierkyExistuje"), Boolean)
		End Get
	End Property

	<PersistentAlias("not IsNull(DokladDennejUzavierky)")>
	<ShowInGrid(InGrid.False)>
	Public ReadOnly Property DokladDennejUzavierkyExistuje As Boolean
		Get
			Return DirectCast(EvaluateAlias("DokladDennejUzavierkyExistuje"), Boolean)
		End Get
	End Property
#End Region 'Aliasy
#End Region 'Doklad FS

	''' <summary>
	''' Unlimited text. When application logic is on, ZapisPlatidlaDoStringStlpca overwrites it on
	''' every save.
	''' </summary>
	<Size(SizeAttribute.Unlimited)>
	Public Property Platidla() As String
		Get
			Return _platidla
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Platidla", _platidla, value)
		End Set
	End Property
	Private _platidla As String

	<Size(SizeAttribute.Unlimited)>
	Public Property Poznamka As String
		Get
			Return _poznamka
		End Get
		Set(value As String)
			SetPropertyValue("Poznamka", _poznamka, value)
		End Set
	End Property
	Private _poznamka As String


	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Identifikator", "Identifikátor")>
	Public Property Identifikator() As String
		Get
			Return _identifikator
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Identifikator", _identifikator, value)
		End Set
	End Property
	Private _identifikator As String

	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "ParagonCislo", "Číslo paragónu")>
	Public Property ParagonCislo() As Integer
		Get
			Return _paragonCislo
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue("ParagonCislo", _paragonCislo, value)
		End Set
	End Property
	Private _paragonCislo As Integer

	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "ParagonDatum", "Dátum paragónu")>
	Public Property ParagonDatum() As Date
		Get
			Return _paragonDatum
		End Get
		Set(ByVal value As Date)
			SetPropertyValue("ParagonDatum", _paragonDatum, value)
		End Set
	End Property
	Private _paragonDatum As Date

	<Indexed()>
	<ShowInGrid()>
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "VyberDKP", "VyberDKP")>
	Public Property VyberDKP() As String
		Get
			Return _vyberDKP
		End Get
		Set(ByVal value As String)
			SetPropertyValue("VyberDKP", _vyberDKP, value)
		End Set
	End Property
	Private _vyberDKP As String
#End Region 'Properties

#Region "Platba QR kódom"
	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "QrKodTransakciaID", "Platba QR kódom - ID transakcie")>
	Public Property QrKodTransakciaID As String
		Get
			Return _qrKodTransakciaID
		End Get
		Set(value As String)
			SetPropertyValue("QrKodTransakciaID", _qrKodTransakciaID, value)
		End Set
	End Property
	Private _qrKodTransakciaID As String

	<DXDisplayName(GetType(tParagon), "EcoSunDataRes", "QrKodTransakciaDatum", "Platba QR kódom - dátum vytvorenia transakcie")>
	Public Property QrKodTransakciaDatum As Date
		Get
			Return _qrKodTransakciaDatum
		End Get
		Set(value As Date)
			SetPropertyValue("QrKodTransakciaDatum", _qrKodTransakciaDatum, value)
		End Set
	End Property
	Private _qrKodTransakciaDatum As Date
#End Region 'Platba QR kódom

#Region "override"
	''' <summary>
	''' Document number, date in d.M.yyyy form and DKP, separated by spaces. Example: number 125 on
	''' the 5th day of the 3rd month gives "125 5.3." followed by the year and then the DKP. A
	''' Nothing DKP concatenates as empty and leaves a trailing space.
	''' </summary>
	Public Overrides ReadOnly Property LogString As String
		Get
			Return Me.CisloDokladu.ToString + " " + Me.Datum.ToString("d.M.yyyy") + " " + Me.DKP
		End Get
	End Property

	''' <summary>
	''' Rounds the magnitude to two decimals with midpoint away from zero, then puts the sign back.
	''' Example: −0.125 becomes −0.13.
	''' </summary>
	Private Shared Function DPHZaokruhli(ByVal pHodnota As Decimal) As Decimal
		Dim Vysledok As Decimal = Math.Round(Math.Abs(pHodnota), 2, MidpointRounding.AwayFromZero)
		If pHodnota < 0 Then Vysledok *= -1D
		Return Vysledok
	End Function

	''' <summary>
	''' VAT contained in a gross amount, gross × p / (100 + p), rounded. Example: 10.00 at 20 gives
	''' 1.666…, rounded to 1.67; a rate of 0 returns 0.
	''' </summary>
	Private Shared Function DPHZHoraPocitaj(ByVal pHodnota As Decimal, ByVal pDPH As Decimal) As Decimal
		If pDPH = 0 Then Return 0
		Return DPHZaokruhli(pHodnota * (pDPH / (100 + pDPH)))
	End Function

	''' <summary>
	''' VAT added on top of a net amount, net × p / 100, rounded. Example: 10.00 at 20 gives 2.00; a
	''' rate of 0 returns 0.
	''' </summary>
	Private Shared Function DPHZDolaPocitaj(ByVal pHodnota As Decimal, ByVal pDPH As Decimal) As Decimal
		If pDPH = 0 Then Return 0
		Return DPHZaokruhli(pHodnota * (pDPH / 100))
	End Function

	''' <summary>
	''' Marked Obsolete. Items are bucketed by rate type only, and each bucket keeps the last
	''' percentage seen, so two standard-type rates with different percentages would be taxed at one
	''' of them. Prepocet works per rate instead.
	''' </summary>
	<Obsolete()>
	Public Sub PoratajSumu_OLD()
		Dim DPHZakladDPH As Decimal = 0
		Dim DPHZnizenaSadzbaDPH As Decimal = 0
		Dim lCelkomZakladna As Decimal = 0
		Dim lCelkomZnizena As Decimal = 0
		Dim lZakladNulova As Decimal = 0

		For Each Polozka As tParagonPol In Polozky
			If Polozka.DphSadzba Is Nothing Then Continue For
			Select Case Polozka.DphSadzba.TypDph
				Case eDphTyp.Základná
					lCelkomZakladna += Polozka.CenaCelkomDph
					DPHZakladDPH = Polozka.DphSadzba.Percento
				Case eDphTyp.Znížená
					lCelkomZnizena += Polozka.CenaCelkomDph
					DPHZnizenaSadzbaDPH = Polozka.DphSadzba.Percento
				Case Else
					lZakladNulova += Polozka.CenaCelkomDph
			End Select
		Next
		Celkom = lCelkomZakladna + lCelkomZnizena + lZakladNulova
		CelkomZakladna = lCelkomZakladna
		CelkomZnizena = lCelkomZnizena

		DphZakladna = tParagon.DPHZHoraPocitaj(CelkomZakladna, DPHZakladDPH)
		DphZnizena = tParagon.DPHZHoraPocitaj(CelkomZnizena, DPHZnizenaSadzbaDPH)

		Dph = DphZakladna + DphZnizena

		ZakladZakladna = CelkomZakladna - DphZakladna
		ZakladZnizena = CelkomZnizena - DphZnizena
		ZakladNulova = lZakladNulova

		Me.Zaklad = Me.ZakladZakladna + Me.ZakladZnizena + Me.ZakladNulova
	End Sub

#Region "Sumacia"

	''' <summary>
	''' Sums CenaCelkomDph per rate object and skips items without a rate, so those items are left
	''' out of every total. VAT is taken out of each rate's gross separately and only then summed by
	''' type. Example: 12.00 at 20 and 11.00 at 10, both standard type, give 2.00 + 1.00 = 3.00 VAT
	''' and a base of 20.00.
	''' </summary>
	Public Overrides Sub Prepocet()
		Dim VynSadzby As New Dictionary(Of tDphSadzba, Decimal)
		For Each Polozka As tParagonPol In Polozky
			If Polozka.DphSadzba Is Nothing Then Continue For
			If Not VynSadzby.ContainsKey(Polozka.DphSadzba) Then
				VynSadzby.Add(Polozka.DphSadzba, 0)
			End If
			VynSadzby(Polozka.DphSadzba) += Polozka.CenaCelkomDph
		Next

		Celkom = VynSadzby.Sum(Function(x) x.Value)
		CelkomZakladna = VynSadzby.Where(Function(x) x.Key.TypDph = eDphTyp.Základná).Sum(Function(x) x.Value)
		CelkomZnizena = VynSadzby.Where(Function(x) x.Key.TypDph = eDphTyp.Znížená).Sum(Function(x) x.Value)
		DphZakladna = VynSadzby.Where(Function(x) x.Key.TypDph = eDphTyp.Základná).Sum(Function(x) DPHZHoraPocitaj(x.Value, x.Key.Percento))
		DphZnizena = VynSadzby.Where(Function(x) x.Key.TypDph = eDphTyp.Znížená).Sum(Function(x) DPHZHoraPocitaj(x.Value, x.Key.Percento))

		Dph = DphZakladna + DphZnizena

		ZakladZakladna = CelkomZakladna - DphZakladna
		ZakladZnizena = CelkomZnizena - DphZnizena
		ZakladNulova = VynSadzby.Where(Function(x) x.Key.TypDph = eDphTyp.Nulová).Sum(Function(x) x.Value)
		Zaklad = ZakladZakladna + ZakladZnizena + ZakladNulova
	End Sub
#End Region 'Sumacia


	''' <summary>
	''' Starts from the shop computer setting VydavatZaCenu and replaces Podľa_vyd_miesta with
	''' Cena_1. When Dates is on and CenyNaKarte names a store, that store's AkaCena overrides the
	''' result, unless it is also Podľa_vyd_miesta. If CenyNaKarte is Nothing, the comparison yields
	''' Nothing and the store lookup is skipped.
	''' </summary>
	Public Overrides Function DajCenovuHladinu() As eAkaCenaTyp
		Dim Vysledok As eAkaCenaTyp
		Dim TypAkaCena As tNastaveniaShopPocitac = DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.PocitacShop

		Vysledok = TypAkaCena.VydavatZaCenu
		If Vysledok = eAkaCenaTyp.Podľa_vyd_miesta Then Vysledok = eAkaCenaTyp.Cena_1

		If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Dates AndAlso (Me.CenyNaKarte?.OidSkladu <> Guid.Empty) Then
			Dim Data As tSklad = (From s In New XPQuery(Of tSklad)(Uow) Where s.Oid = Me.CenyNaKarte.OidSkladu).FirstOrDefault()
			If Data IsNot Nothing AndAlso Data.AkaCena <> eAkaCenaTyp.Podľa_vyd_miesta Then Vysledok = Data.AkaCena
		End If

		Return Vysledok
	End Function

	''' <summary>
	''' Zdola, computing from the net price, when prices are entered without VAT; Zhora, computing
	''' from the gross price, otherwise.
	''' </summary>
	Public Overrides Function DphVypocetTyp() As eDphVypocet
		If ZadavanieCenaBezDPH = True Then
			Return eDphVypocet.Zdola
		Else
			Return eDphVypocet.Zhora
		End If

	End Function

	''' <summary>
	''' Returns the property name that holds the current item price.
	''' </summary>
	Public Overrides Function AktualnaCenaPol() As String
		Return "CenaDph"
	End Function

	''' <summary>
	''' Sums the unit CenaDph, not multiplied by quantity, of discount and surcharge items whose
	''' name starts with the given prefix. Example: the prefix "Zaokrúhlenie voči DL" collects the
	''' rounding items appended in OnSaved.
	''' </summary>
	Public Overrides Function VratSumaPolozkyPodlaZlavy(pNazovPolozky As String) As Decimal
		Dim SumaZlavaPol = (From pol In Polozky.OfType(Of tParagonPol)()
						Where (pol.TypPolozky = tParagonPol.eTypPolozky.ZlavaIndividualna Or
							pol.TypPolozky = tParagonPol.eTypPolozky.Prirazka) AndAlso
							pol.NazovPolozky.StartsWith(pNazovPolozky)
						Select pol).Sum(Function(x) x.CenaDph)
		Return SumaZlavaPol
	End Function

#End Region 'override

#Region "zakaznicka karta"

	''' <summary>
	''' Always deletes the existing card movement first, then writes a new one according to the
	''' global card type. Okamzita and CenovaHladina write nothing, so after the call those receipts
	''' have no movement. KumulovanaBodyDarceky floors the first argument, so 45.80 gives 45 and
	''' −45.20 gives −46.
	''' </summary>
	Public Sub ZakaznickaKartaPohybAktualizovat()
		ZakaznickaKartaPohybVymazat()

		Select Case AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp
			Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Okamzita

			Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.CenovaHladina

			Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratova
				ZakaznickaKartaPohybZapis(Me.Celkom, Me.Celkom)

			Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaObratova
				ZakaznickaKartaPohybZapis(Me.Celkom, Me.Celkom)

			Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratovaPlusKumulovanaObratova
				ZakaznickaKartaPohybZapis(0, Me.Celkom)

			Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaBodyDarceky
				ZakaznickaKartaPohybZapis(Math.Floor(Me.Celkom), Me.Celkom)

			Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaNaSkupinuLimit
				ZakaznickaKartaPohybZapis(0, Me.Celkom)

			Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaKvantum
				ZakaznickaKartaPohybZapis(Me.Celkom, Me.Celkom)

			Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.PodlaTypuKarty
				ZakaznickaKartaPohybZapis(Me.Celkom, Me.Celkom)
		End Select
	End Sub

#Region "Ustrizok"
	''' <summary>
	''' Created on first access and kept in memory only; it holds the card slip figures for this
	''' receipt instance.
	''' </summary>
	<NonPersistent()>
	Public ReadOnly Property ZakaznickaKartaUstrizok As ZakaznickaKartaUstrizokDetail
		Get
			If _ZakaznickaKartaUstrizok Is Nothing Then
				_ZakaznickaKartaUstrizok = New ZakaznickaKartaUstrizokDetail()
			End If
			Return _ZakaznickaKartaUstrizok
		End Get
	End Property
	Private _ZakaznickaKartaUstrizok As ZakaznickaKartaUstrizokDetail

	Public Class ZakaznickaKartaUstrizokDetail
		Public Obrat As Decimal
		Public Kumulovane As Decimal
		Public Narok As Decimal
		Public Uplatnene As Decimal
		Public Poznamka As String
	End Class

#End Region 'Ustrizok
#End Region 'zakaznicka karta

#Region "Pomocne"

	''' <summary>
	''' Created on first access with this receipt's application data; every later access returns the
	''' same instance.
	''' </summary>
	Public ReadOnly Property Letenka As LetenkaDetail
		Get
			If _Letenka Is Nothing Then _Letenka = New LetenkaDetail(AplikaciaDataEcoSun)
			Return _Letenka
		End Get
	End Property
	Private _Letenka As LetenkaDetail

	''' <summary>
	''' Plain holder pairing a payment kind, a payment type and an amount.
	''' </summary>
	Public Class KontrolaPlatby
		Public Platidlo As tDruhPlatidla
		Public DruhPlatby As tPlatba.eDruhPlatby
		Public Ciastka As Decimal
	End Class

	''' <summary>
	''' Flight ticket data. OK requires all four text fields. The airport table and the price level
	''' are Shared, so they are loaded once and used by every instance; file changes made later are
	''' not picked up.
	''' </summary>
	Public Class LetenkaDetail
		Private ReadOnly ADE As AplikaciaDataEcosun
		Public Meno, Start, Ciel, CisloLetu As String
		''' <summary>
		''' Stays Nothing after a failed or empty load, so the next access tries to load again.
		''' </summary>
		Private Shared _Letiska As Dictionary(Of String, LetiskoDetail)
		Private Shared _CenovaHladina As eCenoveHladiny

		Public Sub New(pADE As AplikaciaDataEcosun)
			Me.ADE = pADE
		End Sub

		Private Class LetiskoDetail
			Public EU As Boolean
			Public Popis As String
		End Class

		''' <summary>
		''' If the working directory has no Letiská.csv, the default copy is copied there and its
		''' read-only attribute removed. A failed copy, a missing file or empty content returns
		''' Nothing. duty.dat is read only after the CSV has loaded successfully.
		''' </summary>
		Private ReadOnly Property Letiska As Dictionary(Of String, LetiskoDetail)
			Get
				If _Letiska IsNot Nothing Then Return _Letiska
				Dim fiDefault As New IO.FileInfo(IO.Path.Combine(ADE.Cesty.DefaultDir(Cesty.eTypDefault.PoznamkaChk, EnumDefDir.DefaultDir),
																 "Letiská.csv"))
				Dim fi As New IO.FileInfo(IO.Path.Combine(ADE.Cesty.Adresar, "Letiská.csv"))
				Dim fiDuty As New IO.FileInfo(IO.Path.Combine(ADE.Cesty.Adresar, "duty.dat"))
				Dim ChybaPriKopirovani = False
				If Not fi.Exists AndAlso fiDefault.Exists Then
					Try
						fiDefault.CopyTo(fi.FullName)
						Subory.OdstranSuborReadOnly(fi.FullName)
					Catch ex As Exception
						ChybaPriKopirovani = True
					End Try
					fi.Refresh()
				End If
				If Not fi.Exists OrElse ChybaPriKopirovani Then Return Nothing
				Dim lObsah = Subory.FileToStr(fi.FullName)
				If lObsah.IsEmpty Then Return Nothing

				If fiDuty.Exists Then
					Dim lCenovaHladina = Subory.FileToStr(fiDuty.FullName)
					If lCenovaHladina.IsNotEmpty Then
						' Only a numeric value that is a defined eCenoveHladiny member is taken;
						' anything else leaves the earlier shared value in place.
						lCenovaHladina = lCenovaHladina.Trim(vbCrLf.ToCharArray())
						If IsNumeric(lCenovaHladina) Then
							Dim CenovaHladina As Integer = Convert.ToInt32(lCenovaHladina)
							If [Enum].IsDefined(GetType(eCenoveHladiny), CenovaHladina) Then
								_CenovaHladina = CType(CenovaHladina, eCenoveHladiny)
							End If
						End If
					End If
				End If

				_Letiska = New Dictionary(Of String, LetiskoDetail)
				' Splitting on both CR and LF with empty entries removed accepts both line-ending
				' styles. A line needs exactly three ';' fields and a three-character code.
				' Example: "abc; eu ;Name" is stored under "ABC" with EU true. For duplicate codes
				' the first line wins.
				For Each Riadok In lObsah.Split(vbCrLf.ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
					Dim Polodky = Riadok.Split(";"c)
					If Polodky.Count <> 3 Then Continue For
					Dim Letisko = Polodky(0).ToUpper().Trim()
					Dim EU As Boolean = Polodky(1).ToUpper().Trim() = "EU"
					Dim Popis = Polodky(2).Trim()

					If Letisko.Length <> 3 Then Continue For
					If Not _Letiska.ContainsKey(Letisko) Then _Letiska.Add(Letisko, New LetiskoDetail() With {.EU = EU, .Popis = Popis})
				Next
				Return _Letiska
			End Get

		End Property

		''' <summary>
		''' Returns the airport description, or the code itself when the table is missing or has no
		''' such key. Keys are stored upper-case but the lookup uses pSkratka as given, so a
		''' lower-case code comes back unchanged.
		''' </summary>
		Private Function VratDetail(pSkratka As String) As String
			Dim lLetiska = Letiska
			If lLetiska Is Nothing OrElse Not lLetiska.ContainsKey(pSkratka) Then Return pSkratka
			Return lLetiska(pSkratka).Popis
		End Function

		Public ReadOnly Property OK As Boolean
			Get
				Return Meno.IsNotEmpty AndAlso Start.IsNotEmpty AndAlso Ciel.IsNotEmpty AndAlso CisloLetu.IsNotEmpty
			End Get
		End Property

		''' <summary>
		''' True only for complete ticket data whose destination is in the table and not marked EU;
		''' an unknown destination gives False.
		''' </summary>
		Public ReadOnly Property NulovaDPH As Boolean
			Get
				If Not OK Then Return False
				Dim lLetiska = Letiska
				If lLetiska Is Nothing OrElse Not lLetiska.ContainsKey(Ciel) Then Return False
				Return Not lLetiska(Ciel).EU
			End Get
		End Property

		''' <summary>
		''' Reading NulovaDPH first triggers the file load that fills _CenovaHladina. Outside the
		''' zero-VAT case the result is Žiadna_cena.
		''' </summary>
		Public ReadOnly Property CenovaHladina As eCenoveHladiny
			Get
				If Not NulovaDPH Then Return eCenoveHladiny.Žiadna_cena
				Return _CenovaHladina
			End Get
		End Property

		Public ReadOnly Property StartDetail As String
			Get
				Return VratDetail(Start)
			End Get
		End Property

		Public ReadOnly Property CielDetail As String
			Get
				Return VratDetail(Ciel)
			End Get
		End Property
	End Class

#End Region 'Pomocne

#Region "Vyrobne cisla"

	''' <summary>
	''' Runs only when the global serial-number setting is on; each serial number on each item
	''' refreshes its fields from that item.
	''' </summary>
	Private Sub AktualizujVyrobneCisla()
		If Not AplikaciaDataEcoSun.Nastavenia.[Global].FenrevelModulyVyrCisla Then Exit Sub
		For Each Polozka As tParagonPol In Polozky
			For Each VyrobneCislo As tVyrobneCislo In Polozka.VyrobneCisla
				VyrobneCislo.AktualizujPoliaPodlaPolozky(Polozka)
			Next
		Next
	End Sub

#End Region 'Vyrobne cisla

#Region "Cenova kontrola"

	''' <summary>
	''' Printed-style summary. Only items with a stock card count, and they are grouped by rate
	''' object. Each line's CenaDph × Vydaj is rounded before summing; VAT is then taken from the
	''' rate's gross and the base is the remainder. Example: two lines of 0.333 × 3 give 1.00 each,
	''' so 2.00 gross, 0.33 VAT at 20 percent and a base of 1.67.
	''' </summary>
	Public Function DajSumarSadziebDph() As List(Of tDphPreTlac)
		Dim SumarSadzieb = (From pol In Polozky.Cast(Of tParagonPol)
							Where pol.SkladKarta IsNot Nothing
							Group By DphSadzba = pol.DphSadzba Into group = Group
							Select New tDphPreTlac(Uow) With {
								.DphSadzba = DphSadzba,
								.CelkomTlac = group.Sum(Function(p) Math.Round(p.CenaDph * p.Vydaj, 2, MidpointRounding.AwayFromZero)),
								.DphTlac = DPHZHoraPocitaj(.CelkomTlac, DphSadzba.Percento),
								.ZakladTlac = .CelkomTlac - .DphTlac
							}).ToList
		Return SumarSadzieb
	End Function

	'Sucasna verzia
	Public Shared Function DajSumarSadziebDph(zaParagony As List(Of tParagon), Optional lUow As UnitOfWorkEcoSun = Nothing) As List(Of tDphPreTlac)
		' Without an explicit unit of work, the first receipt's is used. An empty list returns an
		' empty result.
		If lUow Is Nothing AndAlso zaParagony IsNot Nothing Then lUow = zaParagony.FirstOrDefault?.Uow

		If zaParagony?.Count = 0 Then Return New List(Of tDphPreTlac)
		If lUow Is Nothing Then Return New List(Of tDphPreTlac)

		Dim VsetkySadzby = zaParagony.SelectMany(Function(f) f.DajSumarSadziebDph())

		' Adds up the already-rounded per-receipt figures rather than recomputing VAT. Example:
		' two receipts with 2.00 gross and 0.33 VAT each give 0.66, whereas 4.00 taken at once
		' would give 0.67. The result is ordered by percentage ascending.
		Dim DphPreTlac = (From q In VsetkySadzby
						  Group By DphSadzba = q.DphSadzba Into group = Group
						  Select New tDphPreTlac(lUow) With {
							  .DphSadzba = DphSadzba,
							  .ZakladTlac = group.Sum(Function(f) f.ZakladTlac),
							  .DphTlac = group.Sum(Function(f) f.DphTlac),
							  .CelkomTlac = group.Sum(Function(f) f.CelkomTlac)
						  }).ToList

		DphPreTlac = DphPreTlac.OrderBy(Function(f) f.DphSadzba.Percento).ToList
		Return DphPreTlac

	End Function

	'Verzia s doklad uzavierkami
	Public Shared Function DajSumarSadziebDph(inputSRealnymiPol As CenyPodlaShopuDoklad) As List(Of CenyPodlaShopuDokladPol)
		' Groups by the rate percentage, so different rates with equal percentages merge. Only the
		' percentage and the three totals are filled in the result lines; Oid and the per-unit
		' fields keep their defaults.
		Dim lPolozky = inputSRealnymiPol.Polozky
		Dim sumarSadziebDph = (From Pol In lPolozky Where Pol.SkladKartaIsNotNothing
							   Group By DphSadzbaPercento = Pol.DphSadzbaPercento Into group = Group
							   Select New CenyPodlaShopuDokladPol() With {
								   .DphSadzbaPercento = group.First().DphSadzbaPercento,
								   .CenaDphCelkom = group.Sum(Function(p) Math.Round(p.CenaDph * p.Vydaj, 2, MidpointRounding.AwayFromZero)),
								   .DphCelkom = DPHZHoraPocitaj(.CenaDphCelkom, .DphSadzbaPercento),
								   .CenaBezDphCelkom = .CenaDphCelkom - .DphCelkom
							   }).ToList
		Return sumarSadziebDph
	End Function

	''' <summary>
	''' Input container; the summary methods read its Polozky list.
	''' </summary>
	Public Class CenyPodlaShopuDoklad
		Public Zaklad, DPH, Celkom As Decimal
		Public Polozky As New List(Of CenyPodlaShopuDokladPol)
	End Class

	''' <summary>
	''' One line of input or of a per-rate summary; which fields are meaningful depends on the
	''' method that fills it.
	''' </summary>
	Public Class CenyPodlaShopuDokladPol
		Public Oid As Guid
		Public Vydaj As Decimal
		Public DphSadzbaPercento As Decimal
		Public SkladKartaIsNotNothing As Boolean
		Public CenaBezDph, CenaDph, Dph, DphCelkom, CenaBezDphCelkom, CenaDphCelkom As Decimal
	End Class

	''' <summary>
	''' Vrati sumu dokladu v typickej forme, ako by ju sumoval bloček.
	''' </summary>
	''' <param name="doklad">Môže byť lubovoľný doklad. Ukazuje sa, že je to užitočné hlavne pre Res</param>
	Public Shared Function DajSumuDokladuAkBySaZNehoSpravilBlocek(doklad As tDoklad) As List(Of CenyPodlaShopuDokladPol)
		' Throws for a missing document or for one with zero items. Each item is copied with its
		' rate percentage and prices. The grouping step reads only CenaDph, Vydaj, the percentage
		' and the card flag, so the copied SpoluBezDPH and SpoluDPH values do not affect the
		' result.
		If doklad Is Nothing Then Throw New Exception("Chýba doklad")
		If doklad.PolozkyBase?.Count = 0 Then Throw New Exception("Doklad musí mať položky")
		Dim inputDoklad = New CenyPodlaShopuDoklad

		Dim polozka As tPol
		For Each polozka In doklad.PolozkyBase
			Dim inputPol = New CenyPodlaShopuDokladPol
			inputPol.Oid = polozka.Oid
			inputPol.Vydaj = polozka.Vydaj
			inputPol.DphSadzbaPercento = polozka.DphSadzba.Percento
			inputPol.SkladKartaIsNotNothing = polozka.SkladKarta IsNot Nothing
			inputPol.CenaBezDph = polozka.CenaBezDph
			inputPol.CenaDph = polozka.CenaDph
			inputPol.CenaBezDphCelkom = polozka.SpoluBezDPH
			inputPol.CenaDphCelkom = polozka.SpoluDPH
			inputDoklad.Polozky.Add(inputPol)
		Next
		Dim vystupCenyPol As List(Of CenyPodlaShopuDokladPol) = DajSumarSadziebDph(inputDoklad)
		Return vystupCenyPol
	End Function

	''' <summary>
	''' Ceny z FP 1.5 neprichádzali zo SHOPu takymto istym postupom ako DajSumuDokladuAkBySaZNehoSpravilBlocek.
	''' Boli to tie ktore FP poslal zaokruhlene v ramci sumovania. Vysledkom bola ina cena za priklady, kde sa stretlo vysoky pocet desatinnych miest za ceny a nizke za DPH.
	''' </summary>
	''' <returns>Vrati len spodnu polovicu do FP ktorá by prišla z FP 1.5. Vo FP 6 sa go treba nastaviť podľa normálnych vstupov do FP. Oba formáty s ktorými sme sa stretli (Blocek, Paragon) sú jeho vyberom</returns>
	Public Shared Function DajSumuDokladuAkBySaZNehoSpravilParagon(doklad As tDoklad) As CenyPodlaShopuDoklad
		' Same checks and copying as above. Each item's prices are passed through
		' VypocitajCenyZhora with the global shop price rounding, and line totals become Vydaj
		' times whatever prices the fields hold afterwards, without rounding. The filled input
		' object is returned; no per-rate summary is made.
		If doklad Is Nothing Then Throw New Exception("Chýba doklad")
		If doklad.PolozkyBase?.Count = 0 Then Throw New Exception("Doklad musí mať položky")
		Dim zaokruhlenieCien = doklad.AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZaokruhlenieCena
		Dim zaokruhlenieCienBlocek = eZaokruhlenie.Okruhlo
		Dim inputDoklad = New CenyPodlaShopuDoklad

		Dim polozka As tPol
		For Each polozka In doklad.PolozkyBase
			Dim inputPol = New CenyPodlaShopuDokladPol
			inputPol.Oid = polozka.Oid
			inputPol.Vydaj = polozka.Vydaj
			inputPol.DphSadzbaPercento = polozka.DphSadzba.Percento
			inputPol.SkladKartaIsNotNothing = polozka.SkladKarta IsNot Nothing
			inputPol.CenaBezDph = polozka.CenaBezDph
			inputPol.CenaDph = polozka.CenaDph
			PrepoctyOasis.VypocitajCenyZhora(inputPol.CenaBezDph, inputPol.CenaDph, inputPol.DphSadzbaPercento, eCharakterCeny.Maloobchodná, zaokruhlenieCien, False)
			inputPol.CenaBezDphCelkom = inputPol.Vydaj * inputPol.CenaBezDph
			inputPol.CenaDphCelkom = inputPol.Vydaj * inputPol.CenaDph
			inputDoklad.Polozky.Add(inputPol)
		Next
		Return inputDoklad
	End Function
#End Region 'Cenova kontrola

#Region "Enumy"

	''' <summary>
	''' Origin of the receipt. Description attributes supply the display texts, and the Oasis value
	''' turns stock booking off in MeniSkladovyStav.
	''' </summary>
	Public Enum ePovod As Integer
		<Description("Nedefinovaný")>
		Nedefinovany = 0
		<Description("Shop")>
		Shop = 1
		<Description("Oasis")>
		Oasis = 2
		<Description("FiskalPro")>
		FiskalPro = 10
		' s17g002w: names of the other version 002's shop sale windows use; hidden, next free values
		<System.ComponentModel.Browsable(False)> FAIS = 30
		' Read by 021's analytics (receipts of this origin left out); no receipt here has it: the value matches none.
		eNeuhrdzujPoloz = -1
		' Named by 014's uPanelGridSaldo.4 (r5d).
		<Description("Účtovníctvo")>
		Uctovnictvo = 20
	End Enum

	''' <summary>
	''' Receipt header type used by TypHlavicky; Description attributes supply the display texts.
	''' </summary>
	Public Enum eTypHlavicky As Integer
		<Description("Nedefinovaná")>
		Nedefinovana = 0
		<Description("Normálny")>
		Normalna = 1
		<Description("Úhrada faktúry")>
		UhradaFaktury = 2
		' s17g002w: names of the other version 002's shop sale windows use; hidden, next free values
		<System.ComponentModel.Browsable(False)> BlocekVratParagonu = 3
		' Named by 014's uPanelGridSaldo.4 (r5d).
		<Description("Paragón v pokladni")>
		ParagonPokladna = 20
	End Enum

#End Region 'Enumy

End Class
