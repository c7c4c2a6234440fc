' Builds a plain-text sales summary for a receipt printer, no wider than 42 characters, from
' tParagon records loaded through a unit of work. The receipts are filtered by DKP, by whether a
' daily closing document exists, and optionally by closing date. The list is loaded once, and
' turnover by header type, VAT-rate totals and per-tender payment sums are all taken from it.
' Local lambdas append fixed-width rows to one shared StringBuilder. Option Compare Text makes
' string comparisons such as the DKP check case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports System.Text
Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridShopPredaj
	Inherits uPanelGridShopFiscal

	#Region " Private "

	''' <summary>
	''' Vytvori text sumarneho prehladu predaja pre tlac na tlaciarni blockov. Sirka textu je limitovana na 42 znakov.
	''' </summary>
	Private Shared Function VytvorSumarnyPrehladPredajaPreBlockovuTlac(uow As UnitOfWorkEcoSun, dkp As String, datumOd As Date, datumDo As Date, vsetkyZaznamyNamiestoPodlaDatumu As Boolean, typZobrazeniaGridu As eTypZobrazeniaGridu) As String
		Dim vysledok As String
		Dim kriteriumDkp As CriteriaOperator = Nothing
		Dim kriteriumDokIUzav As CriteriaOperator = Nothing
		Dim kriteriumDatumy As CriteriaOperator = Nothing
		' An empty DKP or "Všetky" (in any letter case) adds no DKP filter, so receipts from every
		' DKP are included.
		If (Not String.IsNullOrEmpty(dkp)) AndAlso (dkp <> "Všetky") Then kriteriumDkp = CriteriaOperator.Parse($"{NameOf(tParagon.DKP)} = ?", dkp)
		' Predaj keeps receipts with no daily closing document and Prehlad keeps those already in
		' one. Any other value leaves this filter as Nothing.
		Select Case typZobrazeniaGridu
			Case eTypZobrazeniaGridu.Predaj : kriteriumDokIUzav = CriteriaOperator.Parse($"{NameOf(tParagon.DokladDennejUzavierkyExistuje)} = ?", False)
			Case eTypZobrazeniaGridu.Prehlad : kriteriumDokIUzav = CriteriaOperator.Parse($"{NameOf(tParagon.DokladDennejUzavierkyExistuje)} = ?", True)
		End Select
		' Only the date part of DatumUzatvorenia is compared, and both ends are inclusive, so a
		' range of 1.3.–1.3. covers the whole of that day.
		If Not vsetkyZaznamyNamiestoPodlaDatumu Then kriteriumDatumy = CriteriaOperator.Parse($"(GetDate({NameOf(tParagon.DatumUzatvorenia)}) >= ?) And (GetDate({NameOf(tParagon.DatumUzatvorenia)}) <= ?)", datumOd.Date, datumDo.Date)
		' DevExpress's And operator drops parts that are Nothing, so only the filters that were
		' set are combined.
		Dim kriteriumVyhladParagonov As CriteriaOperator = kriteriumDkp And kriteriumDokIUzav And kriteriumDatumy
		Dim paragony As List(Of tParagon) = (New XPCollectionSun(Of tParagon)(uow, kriteriumVyhladParagonov)).ToList
		Dim dkpText As String = If(String.IsNullOrEmpty(dkp), "Všetky", dkp)
		' When all records are requested, the year from the application data replaces the date
		' range.
		Dim prvyRiadok As String = $"Sumárny prehľad predaja: {If(vsetkyZaznamyNamiestoPodlaDatumu, uow.AplikaciaDataEcoSun.Rok, VratRozsahDatumov(datumOd, datumDo))}, DKP {dkpText}"
		Select Case typZobrazeniaGridu
			Case eTypZobrazeniaGridu.Predaj : prvyRiadok &= ", bločky bez uzávierky"
			Case eTypZobrazeniaGridu.Prehlad : prvyRiadok &= ", bločky v uzávierkach"
		End Select
		Dim oddelovac As String = New String("-"c, 42)
		Dim sb As New StringBuilder

		' Collects the payments of every loaded receipt into one flat list, which the per-tender
		' sums below read.
		Dim skladoveKarty = paragony.SelectMany(Function(f) f.Platby.Cast(Of tPlatba)).ToList

		Dim sumarSadziebDph As List(Of tDphPreTlac) = tParagon.DajSumarSadziebDph(paragony, Nothing)

		' vytvorenie textu
		Dim jeOprava As Boolean = paragony.All(Function(f) (f.ParagonVratenieOriginal IsNot Nothing) AndAlso f.Celkom < 0)
		' Sums the payments of one tender kind. The flag chooses CiastkaMath over Ciastka.
		Dim lambdaPodla_DruhPlatidla_PlatbaPre As Func(Of eDruhPlatidla, Boolean, Decimal) =
				Function(druh, dajCiastkaMath)
					Return (From p In skladoveKarty Where p.Platidlo.DruhPlatidla = druh Select If(dajCiastkaMath, p.CiastkaMath, p.Ciastka)).Sum()
				End Function
		Dim lambdaObratRiadok As Action(Of String, Decimal) =
				Sub(popis, suma)
					' A 25-character left-aligned label plus a 17-character right-aligned amount
					' in N2 format fills exactly the 42-character width.
					sb.AppendLine($"{popis,-25}{suma,17:N2}")
				End Sub

		' Toto riesenie zaistuje konvertovanie textu tak, že nedôjde k odstráneniu medzier, ktoré sa používajú na zarovnanie textu.
		Dim lambdaZalom As Action(Of String) =
				Sub(ByVal text As String)
					' Wraps at the last space at or before index 41. For example, with a space at
					' index 38, the first line is characters 0–37 and the rest is trimmed and
					' wrapped again. With no usable space the text is cut hard at 42. Text that is
					' empty after trimming prints a blank line.
					Dim txt As String = If(text, String.Empty).Trim()
					If txt.Length = 0 Then
						sb.AppendLine()
						Exit Sub
					End If
					Dim zalomit_ As Integer
					While txt.Length > 42
						zalomit_ = txt.LastIndexOf(" "c, 41)
						If zalomit_ <= 0 Then zalomit_ = 42
						sb.AppendLine(txt.Substring(0, zalomit_).TrimEnd())
						txt = txt.Substring(zalomit_).TrimStart()
					End While
					sb.AppendLine(txt)
				End Sub
		Dim nadpis As String = "SUMÁRNY PREHĽAD PREDAJA"
		' Centers the 23-character title: (42 − 23) \ 2 = 9 leading spaces.
		sb.AppendLine(nadpis.PadLeft(nadpis.Length + (42 - nadpis.Length) \ 2))
		lambdaZalom(prvyRiadok)
		sb.AppendLine(oddelovac)
		sb.AppendLine("OBRAT")
		sb.AppendLine($"{"Popis",-25}{"Suma",17}")
		sb.AppendLine(oddelovac)
		lambdaObratRiadok("Z predaja", (From p In paragony Where p.TypHlavicky = tParagon.eTypHlavicky.Normalna Select p.Celkom).Sum())
		lambdaObratRiadok("Z úhrad FA", (From p In paragony Where p.TypHlavicky = tParagon.eTypHlavicky.UhradaFaktury Select p.Celkom).Sum())
		' The total sums every receipt, whatever its header type.
		lambdaObratRiadok("Spolu", (From p In paragony Select p.Celkom).Sum())
		sb.AppendLine(oddelovac)
		sb.AppendLine("ROZPIS OBRATU PODĽA SADZIEB DPH")
		' jeOprava is True only when every receipt refunds an original and has a negative total.
		' With no receipts, All also yields True.
		sb.AppendLine(If(jeOprava, "Oprava základu dane", "Dodanie tovaru a služieb"))
		' Column widths 7 + 11 + 11 + 13 add up to the 42-character line.
		sb.AppendLine($"{"Sadzba",-7}{"Základ",11}{"DPH",11}{"Spolu",13}")
		sb.AppendLine(oddelovac)
		For Each sdz In sumarSadziebDph
			Dim sadzba As String = $"{sdz.PercentoDph:N0} %"
			sb.AppendLine($"{sadzba,-7}{sdz.ZakladTlac,11:N2}{sdz.DphTlac,11:N2}{sdz.CelkomTlac,13:N2}")
		Next
		' The total row adds up the per-rate columns printed above.
		sb.AppendLine($"{"Spolu",-7}{(From p In sumarSadziebDph Select p.ZakladTlac).Sum(),11:N2}{(From p In sumarSadziebDph Select p.DphTlac).Sum(),11:N2}{(From p In sumarSadziebDph Select p.CelkomTlac).Sum(),13:N2}")
		sb.AppendLine(oddelovac)
		sb.AppendLine("ROZPIS OBRATU PO PLATIDLÁCH")
		sb.AppendLine($"{"Druh platidla",-25}{"Suma",17}")
		sb.AppendLine(oddelovac)
		' Cash and cent rounding use CiastkaMath, while the other tenders use Ciastka.
		lambdaObratRiadok("Hotovosť", lambdaPodla_DruhPlatidla_PlatbaPre(eDruhPlatidla.Hotovost, True))
		lambdaObratRiadok("Platobná karta", lambdaPodla_DruhPlatidla_PlatbaPre(eDruhPlatidla.PlatobnaKarta, False))
		lambdaObratRiadok("QR kód", lambdaPodla_DruhPlatidla_PlatbaPre(eDruhPlatidla.QrKod, False))
		lambdaObratRiadok("Gastro lístok", lambdaPodla_DruhPlatidla_PlatbaPre(eDruhPlatidla.GastroListok, False))
		lambdaObratRiadok("Kupón", lambdaPodla_DruhPlatidla_PlatbaPre(eDruhPlatidla.Kupon, False))
		lambdaObratRiadok("Poukážka", lambdaPodla_DruhPlatidla_PlatbaPre(eDruhPlatidla.Poukazka, False))
		lambdaObratRiadok("Centové vyrovnanie", lambdaPodla_DruhPlatidla_PlatbaPre(eDruhPlatidla.CentoveVyrovnanie, True))
		' This total comes from the receipt totals, not from the tender rows above.
		lambdaObratRiadok("Spolu", (From p In paragony Select p.Celkom).Sum())
		sb.AppendLine(oddelovac)

		' TrimEnd removes the final line break left by AppendLine.
		vysledok = sb.ToString.TrimEnd()
		Return vysledok
	End Function

	''' <summary>
	''' Vráti reťazec obsahujúci rozsah dátumov. Ak sa jedná o jeden deň, bude sa vraciať jeden dátum.
	''' </summary>
	Private Shared Function VratRozsahDatumov(datumOd As Date, datumDo As Date) As String
		' When both dates fall on the same day, a single date is returned instead of a range.
		If datumOd.Date = datumDo.Date Then Return datumOd.ToString("dd.MM.yyyy")
		Return $"{datumOd.ToString("dd.MM.yyyy")} - {datumDo.ToString("dd.MM.yyyy")}"
	End Function

	Private Sub btnTlacitSumar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTlacitSumar.ItemClick
		TlacSumarnyPrehladPredaja()
	End Sub

	Private Sub btnServisOdstranitBlocek_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnServisOdstranitBlocek.ItemClick
		SERVIS_OdstranitBlocek()
	End Sub

	#End Region ' Private

	#Region " Public "

	''' <summary>
	''' Selects which receipts the summary filters on: 0 for those without a daily closing document,
	''' 1 for those with one.
	''' </summary>
	Public Enum eTypZobrazeniaGridu As Integer
		Predaj = 0
		Prehlad = 1
	End Enum

	#End Region ' Public

End Class
End Namespace
