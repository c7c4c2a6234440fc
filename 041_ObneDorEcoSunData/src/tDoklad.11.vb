' Copies line items and header values from source documents into this document, and maps related
' document-type codes by position in paired arrays. ImportujPolozky creates one new item per
' source item, copies it with application logic switched off, and swaps receipt and issue
' quantities when the two documents differ in direction. It then adjusts the VAT rate and prices,
' adds the item and recalculates totals. ImportujHlavicky takes descriptive fields from the first
' source document and sums the amounts of all of them. The AktualizujCenyPoloziek overloads
' reprice items while temporarily forcing CenyNaKarte.VsetkySklady to True, and restore it
' afterwards.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public MustInherit Class tDoklad
	Inherits tDokladFenrevelShop

#Region "ImportujPolozky - importuje všetky položky zadaného dokladu"

	''' <summary>
	''' Importuje položky zadaného dokladu s preklopením typu položok na tento doklad
	''' </summary>
	''' <param name="ZdrojovyDoklad">Zdrojový doklad obsahujúci položky</param>
	Public Sub ImportujPolozky(ByVal ZdrojovyDoklad As tDoklad,
		 Optional polozky As IEnumerable = Nothing)

		' Both direction flags are read up front and compared inside the loop to decide whether
		' quantities must move between Prijem and Vydaj.
		Dim lTypPohybuTento = Me.TpohVydaj
		Dim lTypPohybuZdroj = ZdrojovyDoklad.TpohVydaj

		' Importing into itself would iterate the same PolozkyBase collection that the new items
		' are added to.
		If ZdrojovyDoklad Is Me Then Exit Sub

		'Hladanie sadzby na 0%
		Dim nula As tDphSadzba
		' The zero-percent rate is looked up once and used for every item when PolozkyBezDPH is
		' set; if no such rate exists, nula stays Nothing.
		nula = Me.Uow.FindObject(Of tDphSadzba)(
				 CriteriaOperator.Parse("Percento=?", 0))

		Dim sorting As New SortingCollection

		sorting.Add(New SortProperty("PoradieRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))

		' zoradenie pre istotu
		ZdrojovyDoklad.PolozkyBase.Sorting = sorting

		' A caller-supplied list must be a List(Of tPol), or DirectCast throws; it is re-sorted by
		' iPoradieRiadku so items are copied in row order.
		If polozky IsNot Nothing Then
			' zoradenie pre istotu
			polozky = DirectCast(polozky, List(Of tPol)).OrderBy(Function(item) item.iPoradieRiadku).ToList
		End If

		' An absent or empty list falls back to all items of the source document, so passing an
		' empty list imports everything rather than nothing.
		If polozky Is Nothing OrElse DirectCast(polozky, List(Of tPol)).Count = 0 Then
			polozky = ZdrojovyDoklad.PolozkyBase
		End If
		For Each lpol As tPol In polozky


			' The new item's class comes from this document's PolozkyObjectType, so the copy takes
			' the target document's item type, not the source's.
			Dim classInfo = Me.Uow.Dictionary.GetClassInfo(Me.PolozkyObjectType)
			Dim Polozka As tPol = classInfo.CreateNewObject(Me.Uow)

			' Logic stays off during copying and adjustment and is switched back on only after the
			' item has been added; the VE-from-VI branch below turns it on only around its price
			' setting.
			Polozka.AplikacnaLogikaVypnuta = True

			Polozka.SetDokladFenrevel(Me)

			Polozka.ImportPropertyFromPol(lpol, True)
			Polozka.NastavPohybPD()

			' The note is cleared only under the Evvevio flag, when an OVPFD source with OBJ or a
			' PE source with DL goes into a VE target, an OVPFD target with OBJ or an ODPFV target
			' with PF.
			If Polozka.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Evvevio Then
				If (TypeOf ZdrojovyDoklad Is tDokladOVPFD AndAlso DirectCast(ZdrojovyDoklad, tDokladOVPFD).OBJ) OrElse
					 (TypeOf ZdrojovyDoklad Is tDokladPE AndAlso DirectCast(ZdrojovyDoklad, tDokladPE).DL) Then
					If TypeOf Me Is tDokladVE OrElse (TypeOf Me Is tDokladOVPFD AndAlso DirectCast(Me, tDokladOVPFD).OBJ) _
						OrElse (TypeOf Me Is tDokladODPFV AndAlso DirectCast(Me, tDokladODPFV).PF) Then
						Polozka.Poznamka = String.Empty
					End If
				End If
			End If

			' Cleared here and recomputed by DajDphPlnenie once the VAT rate is final.
			Polozka.DphPlnenie = Nothing

			' Example: a receipt item with Prijem=5 and Prijem_mj=5 imported into an issuing
			' document becomes Vydaj=5, Prijem=0; each value is read before it is zeroed.
			If lTypPohybuTento <> lTypPohybuZdroj Then
				If lTypPohybuTento Then
					Polozka.Vydaj = Polozka.Prijem
					Polozka.Prijem = 0
					Polozka.Vydaj_mj = Polozka.Prijem_mj
					Polozka.Prijem_mj = 0
				Else
					Polozka.Prijem = Polozka.Vydaj
					Polozka.Vydaj = 0
					Polozka.Prijem_mj = Polozka.Vydaj_mj
					Polozka.Vydaj_mj = 0
				End If
				' The catalog unit is adjusted only when the direction was swapped and the item
				' has a unit.
				If Polozka.MJPV IsNot Nothing Then
					NastavNaKatalogu(Polozka)
				End If
			End If

			'Kvoli USD v rolande
			If AplikaciaDataEcoSun.SpolocneAppData.Welsalio Then
				' When both documents are VI and their movement-type codes are 255 and 250 in
				' either order, issued quantities and packaging are negated, e.g. Vydaj 3 becomes
				' -3.
				If TypeOf Me Is tDokladVI AndAlso TypeOf ZdrojovyDoklad Is tDokladVI Then
					If (Me.Typ?.TypPohybu?.Kod = 255 AndAlso ZdrojovyDoklad.Typ?.TypPohybu?.Kod = 250) OrElse
						(Me.Typ?.TypPohybu?.Kod = 250 AndAlso ZdrojovyDoklad.Typ?.TypPohybu?.Kod = 255) Then

						Polozka.Vydaj = Polozka.Vydaj * -1
						Polozka.Vydaj_mj = Polozka.Vydaj_mj * -1
						Polozka.Balenie = Polozka.Balenie * -1
					End If
				End If

				' For a VE target fed from a VI source, prices are set from the card and the
				' catalog, and Math.Abs makes quantities positive again, undoing any negation
				' above.
				If TypeOf Polozka.DokladFenrevel Is tDokladVE AndAlso TypeOf lpol.DokladFenrevel Is tDokladVI Then
					Polozka.AplikacnaLogikaVypnuta = False
					Polozka.DokladFenrevel.NastavCenyNaKarte()
					Polozka.DokladFenrevel.CenyNaKarte.PripravPoliaPreCenuKarty(Me.Uow)
					Polozka.Vydaj = Math.Abs(Polozka.Vydaj)
					Polozka.Vydaj_mj = Math.Abs(Polozka.Vydaj_mj)
					Polozka.DphSadzba = Polozka.Katalog.DphSadzba
					Polozka.NastavPredajneNakupneCeny(Polozka.SkladKarta, Polozka.Katalog)
					Polozka.AplikacnaLogikaVypnuta = True
				End If

			End If


			' Items without VAT get the zero rate, and the gross prices are set equal to the net
			' ones in both the base and Cm fields.
			If Me.PolozkyBezDPH Then
				Polozka.DphSadzba = nula
				Polozka.CenaDph = Polozka.CenaBezDph
				Polozka.CmCenaDph = Polozka.CmCenaBezDph
			Else
				' For PEVE, OPF or CPCD targets fed from VI or PI sources, the VAT rate is reset
				' from the catalog instead of being kept from the source item.
				If (TypeOf Polozka.DokladFenrevel Is tDokladPEVE OrElse TypeOf Polozka.DokladFenrevel Is tDokladOPF OrElse TypeOf Polozka.DokladFenrevel Is tDokladCPCD) _
					AndAlso (TypeOf lpol.DokladFenrevel Is tDokladVI OrElse TypeOf lpol.DokladFenrevel Is tDokladPI) Then
					Polozka.DphSadzba = Polozka.Katalog.DphSadzba
				End If
			End If

			Polozka.DphPlnenie = DajDphPlnenie(Polozka, True)
			' The copy keeps no link to a PF item and no self-assessment flag from its source.
			Polozka.PolozkaPFOid = Guid.Empty
			Polozka.TuzSamozdanennie = False

			If Polozka.SkladKarta IsNot Nothing Then Polozka.SkladKarta.SomOPF = TypeOf Polozka Is tPolOPF

			' Currency recalculation runs before the item is added, while logic is still off.
			Me.PrepocetPolozkyKurz(Polozka)

			Me.PolozkyBase.Add(Polozka)

			Polozka.AplikacnaLogikaVypnuta = False

		Next

		' Packaging items and totals are filled once after the loop, not per item.
		NaplnObalPolozky(ZdrojovyDoklad)

		Me.Sumcen(True)

	End Sub

#End Region

#Region "ImportujHlavicky"

	''' <summary>
	''' Importuje základné hlavičkové atribúty z prvého prvku zoznamu zdrojových dokladov (podľa vstupného typu dokladov) do zvoleného aktualizovaného dokladu a vykoná doplňkové napĺňania
	''' </summary>
	''' <param name="zdrojoveDoklady">Zoznam zdrojových dokladov</param>
	Public Overridable Sub ImportujHlavicky(ByVal zdrojoveDoklady As List(Of tDoklad),
									Optional zgroupovaneAjPodlaZliav As Boolean = True,
									Optional prenesHodnotyZliav As Boolean = True)

		' A Nothing or empty list leaves the whole header untouched.
		Dim prvyDoklad As tDoklad = If(zdrojoveDoklady IsNot Nothing,
				zdrojoveDoklady.FirstOrDefault, Nothing)

		If prvyDoklad IsNot Nothing Then

			Me.Organizacia = prvyDoklad.Organizacia
			Me.OrganizaciaNazov = prvyDoklad.OrganizaciaNazov
			Me.FakturacnaAdresa = prvyDoklad.FakturacnaAdresa
			Me.AdresaDorucenia = prvyDoklad.AdresaDorucenia
			Me.VlastneICDPH = prvyDoklad.VlastneICDPH
			Me.BankovyUcet = prvyDoklad.BankovyUcet


			' All three dates share one timestamp, so they cannot differ by a tick.
			Dim lDatum As DateTime = Now
			Me.Datum = lDatum
			Me.DatumDanPln = lDatum
			Me.DatumV = lDatum

			' In a calendar year the period is the month, so a March date gives 3; otherwise it is
			' derived from the fiscal year, and 0 when the date falls outside it.
			Dim lMesiacAkoInt As Integer
			If Me.Uow.AplikaciaData.ROT.AppRok.JeKalendarny = True Then
				Me.ObdobieMesiac = lDatum.Month
			Else
				If Me.Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(lDatum, lMesiacAkoInt) = True Then
					Me.ObdobieMesiac = lMesiacAkoInt
				Else
					Me.ObdobieMesiac = 0
				End If
			End If

			' Amounts are summed over all source documents, while the descriptive fields come from
			' the first one only.
			Me.Zaklad = zdrojoveDoklady.Sum(Function(f) f.Zaklad)
			Me.CmZaklad = zdrojoveDoklady.Sum(Function(f) f.CmZaklad)

			Me.Dph = zdrojoveDoklady.Sum(Function(f) f.Dph)
			Me.CmDph = zdrojoveDoklady.Sum(Function(f) f.CmDph)

			Me.Celkom = zdrojoveDoklady.Sum(Function(f) f.Celkom)
			Me.CmCelkom = zdrojoveDoklady.Sum(Function(f) f.CmCelkom)

			Me.ZakladZakladna = zdrojoveDoklady.Sum(Function(f) f.ZakladZakladna)
			Me.DphZakladna = zdrojoveDoklady.Sum(Function(f) f.DphZakladna)
			Me.CelkomZakladna = zdrojoveDoklady.Sum(Function(f) f.CelkomZakladna)
			Me.ZakladZnizena = zdrojoveDoklady.Sum(Function(f) f.ZakladZnizena)
			Me.DphZnizena = zdrojoveDoklady.Sum(Function(f) f.DphZnizena)
			Me.CelkomZnizena = zdrojoveDoklady.Sum(Function(f) f.CelkomZnizena)
			Me.ZakladNulova = zdrojoveDoklady.Sum(Function(f) f.ZakladNulova)

			' The discount percentages are taken from the first document only, so they are
			' meaningful only when the sources were grouped by discount.
			If zgroupovaneAjPodlaZliav Then
				Me.ZlavySpoluPercento = prvyDoklad.ZlavySpoluPercento

				Me.ZlavaPartnerPercento = prvyDoklad.ZlavaPartnerPercento
				Me.ZlavaObratPercento = prvyDoklad.ZlavaObratPercento
				Me.ZlavaIndividPercento = prvyDoklad.ZlavaIndividPercento

			End If

			If prenesHodnotyZliav Then
				Me.ZlavaPartner = zdrojoveDoklady.Sum(Function(f) f.ZlavaPartner)
				Me.CmZlavaPartner = zdrojoveDoklady.Sum(Function(f) f.CmZlavaPartner)
				Me.ZlavaObrat = zdrojoveDoklady.Sum(Function(f) f.ZlavaObrat)
				Me.CmZlavaObrat = zdrojoveDoklady.Sum(Function(f) f.CmZlavaObrat)
				Me.ZlavaIndivid = zdrojoveDoklady.Sum(Function(f) f.ZlavaIndivid)
				Me.CmZlavaIndivid = zdrojoveDoklady.Sum(Function(f) f.CmZlavaIndivid)
			End If

			Me.Doprava = prvyDoklad.Doprava

			Me.Hmotnost = zdrojoveDoklady.Sum(Function(f) f.Hmotnost)
			Me.Objem = zdrojoveDoklady.Sum(Function(f) f.Objem)
			Me.Plocha = zdrojoveDoklady.Sum(Function(f) f.Plocha)

			Me.ICDPH = prvyDoklad.ICDPH
			Me.FormaUhrady = prvyDoklad.FormaUhrady

			Me.HS = prvyDoklad.HS
			Me.Zodpovedny = prvyDoklad.Zodpovedny

			Me.Zakazka = prvyDoklad.Zakazka

			' Records the source documents' Oids separated by semicolons.
			Me.ZdrojovySubor = $"Zdrojové doklady: {String.Join(";", zdrojoveDoklady.Select(Function(d) d.Oid))}"

		End If

	End Sub

#End Region

#Region "NastavNaKatalogu"
	''' <summary>
	''' Finds the catalog unit with the same Oid as the item's unit and marks it for both receipt
	''' and issue; nothing happens if none matches.
	''' </summary>
	Private Sub NastavNaKatalogu(lpol As tPol)

		Dim lMj As tMjPV = Nothing

		lMj = lpol.Katalog.VsetkyMJ.NajdiObjekt(CriteriaOperator.Parse("Oid=?", lpol.MJPV.Oid))

		If Not lMj Is Nothing Then
			lMj.UplatnitNa = eUplatnitMJ.PríjemVýdaj
		End If

	End Sub
#End Region


	''' <summary>
	''' Reprices at level Žiadna_cena across all warehouses, restores the caller's VsetkySklady
	''' setting, then recalculates the document.
	''' </summary>
	Public Overloads Sub AktualizujCenyPoloziek()

		Me.NastavCenyNaKarte()

		Dim mainVsetky As Boolean = Me.CenyNaKarte.VsetkySklady

		Me.CenyNaKarte.VsetkySklady = True

		Me.AktualizujCenyPoloziek(eCenoveHladiny.Žiadna_cena, Nothing)

		Me.CenyNaKarte.VsetkySklady = mainVsetky

		Me.Prepocet()

	End Sub


	''' <summary>
	''' The document's price level and VsetkySklady are saved here and restored after the loop.
	''' </summary>
	Public Overloads Sub AktualizujCenyPoloziek(ByVal Hladina As eCenoveHladiny,
			Optional ByVal polozky As List(Of tPol) = Nothing)

		Dim lCenoveHladinyDokladu As eCenoveHladiny = eCenoveHladiny.Cena_1
		Dim lVsetkySklady As Boolean

		If Me.CenyNaKarte IsNot Nothing Then
			lCenoveHladinyDokladu = Me.CenyNaKarte.CenovaHladina
			lVsetkySklady = Me.CenyNaKarte.VsetkySklady
			Me.CenyNaKarte.VsetkySklady = True
		End If

		If polozky Is Nothing Then polozky = Me.PolozkyBase.Cast(Of tPol)().ToList()

		' For VE documents of a VAT-paying organisation whose VAT id, or the document's own,
		' starts with "sk" (any case), items whose catalog commodity flag is set get all prices
		' zeroed before repricing.
		If If(Tpoh = eTpoh.VE, Me.Organizacia?.PlatcaDPH, False) AndAlso
			(If(Me.Organizacia?.ICDPH, "").ToLower.StartsWith("sk") OrElse
			If(Me.ICDPH, "").ToLower.StartsWith("sk")) Then

			For Each lpol As tPol In polozky?.Where(Function(x) If(x.Katalog?.ColnySadzobnik?.Komodita, False))

				lpol.UrobPrepocet = True
				lpol.CenaBezDph = 0
				lpol.CenaDph = 0
				lpol.CmCenaBezDph = 0
				lpol.CmCenaDph = 0
				lpol.Cena_mj = 0

			Next

		End If

		For Each lpol As tPol In polozky
			' A nonzero Hladina overrides the level for every item; zero takes it from
			' DajCenovuHladinu.
			If Hladina <> 0 Then
				Me.CenyNaKarte.CenovaHladina = Hladina
			Else
				Me.CenyNaKarte.CenovaHladina = CType(DajCenovuHladinu(), eCenoveHladiny)
			End If
			lpol.NastavPredajneNakupneCenyAktualizacia(lpol.SkladKarta, lpol.Katalog, Hladina)
		Next lpol

		Me.CenyNaKarte.CenovaHladina = lCenoveHladinyDokladu
		Me.CenyNaKarte.VsetkySklady = lVsetkySklady

	End Sub

#Region "TypFunkcie"


	''' <summary>
	''' True only for codes 151 and 152; a missing Typ gives False.
	''' </summary>
	Public Function JePIOP() As Boolean

		If Me.Typ?.TypPohybu.Kod = 151 OrElse
				 Me.Typ?.TypPohybu.Kod = 152 Then
			Return True
		Else
			Return False
		End If

	End Function

	''' <summary>
	''' Under ObrarelCentrala, a document that already has a type cannot change it; otherwise code
	''' 101 blocks the change.
	''' </summary>
	Public Function MozemZmenitTyp() As Boolean

		If MyBase.oAplikaciaData.SpolocneAppData.ObrarelCentrala And
				Me.Typ IsNot Nothing Then
			Return False
		End If

		Return Me.Typ?.TypPohybu.Kod <> 101

	End Function

#End Region

#Region "Nastav kody ODB, FA"

	''' <summary>
	''' Pairs 400 with codes 200 to 209, and 415 to 419 with 215 to 219 one to one; any other pair
	''' gives False.
	''' </summary>
	Public Function OtestujKodFAaOD(lKodFV As Integer, lKodOBJD As Integer) As Boolean

		If lKodOBJD = 400 Then
			If lKodFV >= 200 And lKodFV < 210 Then
				Return True
			End If
		End If
		If lKodOBJD = 415 Then
			If lKodFV = 215 Then
				Return True
			End If
		End If
		If lKodOBJD = 416 Then
			If lKodFV = 216 Then
				Return True
			End If
		End If
		If lKodOBJD = 417 Then
			If lKodFV = 217 Then
				Return True
			End If
		End If
		If lKodOBJD = 418 Then
			If lKodFV = 218 Then
				Return True
			End If
		End If
		If lKodOBJD = 419 Then
			If lKodFV = 219 Then
				Return True
			End If
		End If

		Return False

	End Function


	Public Function DajKodFAzTypuOD(ByVal dokladTyp As tDokladTyp) As String

		' Returns Nothing when the type or its counterpart type is missing.
		Return dokladTyp?.ProtiTypObjFa?.Kod

	End Function


	''' <summary>
	''' The two arrays are parallel: a code's position in one picks the code in the other, e.g. with
	''' chcemFa 465 sits at index 7 and gives 115, and 115 gives 465 the other way; unknown codes
	''' give 0.
	''' </summary>
	Public Function DajKodFAzOD(ByVal lKod As Integer, chcemFa As Boolean) As Integer

		Dim zoznam8400 As Integer() = {400,
									415, 416, 417, 418, 419,
									450, 465, 466, 467, 468}
		Dim zoznam8200 As Integer() = {200,
									215, 216, 217, 218, 219,
									100, 115, 116, 117, 118}


		Dim index As Integer = 0
		Dim koniec As Integer

		If chcemFa Then
			index = Array.FindIndex(zoznam8400, Function(kod) kod = lKod)
			If index >= 0 Then
				koniec = zoznam8200.GetValue(index)
			End If
		Else
			index = Array.FindIndex(zoznam8200, Function(kod) kod = lKod)
			If index >= 0 Then
				koniec = zoznam8400.GetValue(index)
			End If
		End If
		Return koniec

	End Function

	''' <summary>
	''' Maps 500 to 400 and 515 to 519 onto 415 to 419 by position; any other code gives 0.
	''' </summary>
	Public Function DajKodOBJzCP(ByVal lKod As Integer) As Integer

		Dim zoznam8500 As Integer() = {500,
									515, 516, 517, 518, 519}
		Dim zoznam8400 As Integer() = {400,
									415, 416, 417, 418, 419}

		Dim index As Integer = 0
		Dim koniec As Integer

		index = Array.FindIndex(zoznam8500, Function(kod) kod = lKod)
		If index >= 0 Then
			koniec = zoznam8400.GetValue(index)
		End If
		Return koniec
	End Function
	''' <summary>
	''' Only 550 maps, to 450; everything else gives 0.
	''' </summary>
	Public Function DajKodOBJzCD(ByVal lKod As Integer) As Integer

		Dim zoznam8550 As Integer() = {550}
		Dim zoznam8450 As Integer() = {450}

		Dim index As Integer = 0
		Dim koniec As Integer

		index = Array.FindIndex(zoznam8550, Function(kod) kod = lKod)
		If index >= 0 Then
			koniec = zoznam8450.GetValue(index)
		End If
		Return koniec
	End Function
	''' <summary>
	''' Maps 400 and 415 to 418 onto 450 and 465 to 468; 419 has no counterpart and gives 0.
	''' </summary>
	Public Function DajKodOBJVzOBJD(ByVal lKod As Integer) As Integer

		Dim zoznam8450 As Integer() = {450,
									465, 466, 467, 468}
		Dim zoznam8400 As Integer() = {400,
									415, 416, 417, 418}

		Dim index As Integer = 0
		Dim koniec As Integer

		index = Array.FindIndex(zoznam8400, Function(kod) kod = lKod)
		If index >= 0 Then
			koniec = zoznam8450.GetValue(index)
		End If
		Return koniec
	End Function


	''' <summary>
	''' Maps 500 to 200 and 515 to 519 onto 215 to 219; any other code gives 0.
	''' </summary>
	Public Function DajKodFAzCP(ByVal lKod As Integer) As Integer

		Dim zoznam8500 As Integer() = {500,
									515, 516, 517, 518, 519}
		Dim zoznam8200 As Integer() = {200,
									215, 216, 217, 218, 219}

		Dim index As Integer = 0
		Dim koniec As Integer

		index = Array.FindIndex(zoznam8500, Function(kod) kod = lKod)
		If index >= 0 Then
			koniec = zoznam8200.GetValue(index)
		End If
		Return koniec
	End Function

#End Region

End Class
