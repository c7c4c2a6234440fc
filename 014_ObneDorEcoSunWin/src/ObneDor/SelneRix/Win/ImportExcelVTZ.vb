' Find-or-create helpers for the Excel import of technical devices. Each Get... function looks up
' a catalog record in the given UnitOfWorkSelneRix by a criteria string; when nothing matches and
' creation applies, it builds the record, fills its key fields and saves it, so later calls reuse
' rows instead of duplicating them. GetSkupinaVTZByKod and GetSkupinaUTZByKod chain into the
' revision-report category and inspection-definition helpers, so creating one group also creates
' its dependent catalog rows in the same unit of work. VypocetDefiniciiPrehliadokUTZ turns a
' group's catalog definitions into per-device definitions. Option Compare Text makes the string
' Select Case branches below case-insensitive; it does not affect the parsed criteria.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports DevExpress.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.Office.Utils
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.EcoSun.Win
	Partial Public Class ImportExcelVTZ
		Inherits ImportExcel

		''' <summary>
		''' Creates one tUtzDefiniciaPrehliadky per catalog definition in collDP, copying its
		''' interval and scale, and links it to the device through the reference and collection that
		''' match DruhUtz. The first inspection is generated only after the loop, once the device
		''' holds all its new definitions. An empty collDP creates nothing, but the first inspection
		''' is still generated when generovatPrehliadky is True.
		''' </summary>
		Private Sub VypocetDefiniciiPrehliadokUTZ(uowVypocet As UnitOfWorkSelneRix, collDP As XPCollectionSun, zariadenieUTZ As tZariadenie, generovatPrehliadky As Boolean)
			Dim PDP As tUtzDefiniciaPrehliadky = Nothing
			For Each DP As tUtzCisDefiniciaPrehliadky In collDP
				PDP = New tUtzDefiniciaPrehliadky(uowVypocet)
				PDP.Definicia = DP
				PDP.Interval = DP.Interval
				' When MaHodnotu reports no value for the catalog definition's scale, the device
				' definition falls back to eMierka._2000.
				If (DataSpolFun.MaHodnotu(DP.Mierka)) Then
					PDP.Mierka = DP.Mierka
				Else
					PDP.Mierka = eMierka._2000
				End If
				' Each branch casts zariadenieUTZ to the subtype for its DruhUtz, so a device
				' whose runtime type disagrees with DruhUtz throws InvalidCastException. A DruhUtz
				' that matches no branch leaves the definition unlinked, but it is still saved.
				Select Case zariadenieUTZ.DruhUtz
					Case EnumDruhUTZ.Dopravné
						PDP.ZariadenieDopravne = zariadenieUTZ
						CType(zariadenieUTZ, tUtzZariadenieDopravne).DefiniciePrehliadok.Add(PDP)
					Case EnumDruhUTZ.Elektrické
						PDP.ZariadenieElektricke = zariadenieUTZ
						CType(zariadenieUTZ, tUtzZariadenieElektricke).DefiniciePrehliadok.Add(PDP)
					Case EnumDruhUTZ.Plynové
						PDP.ZariadeniePlynove = zariadenieUTZ
						CType(zariadenieUTZ, tUtzZariadeniePlynove).DefiniciePrehliadok.Add(PDP)
					Case EnumDruhUTZ.Tlakové
						PDP.ZariadenieTlakove = zariadenieUTZ
						CType(zariadenieUTZ, tUtzZariadenieTlakove).DefiniciePrehliadok.Add(PDP)
					Case EnumDruhUTZ.Zdvíhacie
						PDP.ZariadenieZdvihacie = zariadenieUTZ
						CType(zariadenieUTZ, tUtzZariadenieZdvihacie).DefiniciePrehliadok.Add(PDP)
					Case EnumDruhUTZ.Kontajnery
						PDP.Kontajner = CType(zariadenieUTZ, tUtzKontajner)
						CType(zariadenieUTZ, tUtzKontajner).DefiniciePrehliadok.Add(PDP)
				End Select
				PDP.Save()
			Next

			' ZALOZENIE PRVEJ PREHLIADKY ZARIADENIA
			If generovatPrehliadky Then Call DatoveFunkcieUTZ.PrehliadkaJedna(zariadenieUTZ, Nothing)
		End Sub
		''' <summary>
		''' Vráti druh uzáveru zadaného názvu (a prípadne ho aj vytvorí)
		''' </summary>
		Private Shared Function GetDruhUzaveruPodlaNazvu(lSkupinaKod As String, uow As UnitOfWorkSelneRix, AddNew As Boolean) As tDruhZariadeniaUzavery
			' Closure kinds are matched on Popis against the given code text; the result is
			' Nothing when no match exists and AddNew is False.
			Dim du As tDruhZariadeniaUzavery
			du = uow.FindObject(Of tDruhZariadeniaUzavery)(CriteriaOperator.Parse("Popis = ?", lSkupinaKod))
			If (du Is Nothing) AndAlso (AddNew) Then
				du = New tDruhZariadeniaUzavery(uow)
				du.Popis = lSkupinaKod
				du.Save()
			End If
			Return du
		End Function
		''' <summary>
		''' Vráti výrobcu zariadenia (a prípadne ho aj vytvorí)
		''' </summary>
		Private Shared Function GetVyrobcaZariadenia(lNazov As String, uow As UnitOfWorkSelneRix, AddNew As Boolean) As tCisVyrobca
			Dim v As tCisVyrobca
			' The criteria string is built as "Nazov=?", so a manufacturer is identified by its
			' name alone.
			v = uow.FindObject(Of tCisVyrobca)(CriteriaOperator.Parse(String.Format("{0}=?", "Nazov"), lNazov))
			If (v Is Nothing) AndAlso (AddNew) Then
				v = New tCisVyrobca(uow) With {.Nazov = lNazov}
				v.Save()
			End If
			Return v
		End Function
		''' <summary>
		''' Vráti pre zadaný kód výber vplyvov prostredia (a prípadne ho aj vytvorí a na začiatok ho nazve podľa kódu)
		''' </summary>
		Public Shared Function GetVplyvProstrediaByKod(lKod As String, lNazov As String, lInterval As Integer, uow As UnitOfWorkSelneRix, AddNew As Boolean) As tVplyvProstredia
			Dim vp As tVplyvProstredia
			' The lookup key is lKod, but a newly created record's name is derived from lNazov,
			' not from lKod.
			vp = uow.FindObject(Of tVplyvProstredia)(CriteriaOperator.Parse("Kod = ?", lKod))
			If vp Is Nothing AndAlso AddNew Then
				vp = New tVplyvProstredia(uow)
				vp.Kod = lKod
				' Only the first two characters of lNazov are inspected. A known prefix replaces
				' the whole name with a fixed label, e.g. "AD4" becomes "Voda", and any other
				' value is stored unchanged. Under Option Compare Text, "ad4" matches as well.
				Select Case Left(lNazov, 2)
					Case "AA"
						lNazov = "Teplota okolia"
					Case "AB"
						lNazov = "Teplota a vlhkosť"
					Case "AC"
						lNazov = "Nadmorská výška"
					Case "AD"
						lNazov = "Voda"
					Case "AE"
						lNazov = "Cudzie pevné telesá"
					Case "AF"
						lNazov = "Korózia"
					Case "AG"
						lNazov = "Nárazy, otrasy"
					Case "AH"
						lNazov = "Vibrácie"
				End Select
				' Name and interval are written only on creation; an existing record is returned
				' as found, even if lNazov or lInterval differ.
				vp.Nazov = lNazov
				vp.Interval = lInterval
				vp.Save()
			End If
			Return vp
		End Function
		''' <summary>
		''' Vráti pre zadaný kód skupinu VTZ (a prípadne ho aj vytvorí)
		''' </summary>
		Public Shared Function GetSkupinaVTZByKod(lDruhVtz As EnumDruhVTZ, lSkupinaKod As String, lSkupinaNazov As String, lInterval As Integer, uow As UnitOfWorkSelneRix, AddNew As Boolean) As tSkupinaVtz
			Dim skupina As tSkupinaVtz
			' Groups are unique per DruhVtz plus SkupinaKod, so the same code may exist under
			' different device kinds.
			skupina = uow.FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz = ? AND SkupinaKod = ?", lDruhVtz, lSkupinaKod))
			If skupina Is Nothing AndAlso AddNew Then
				skupina = New tSkupinaVtz(uow)
				skupina.DruhVtz = lDruhVtz
				skupina.SkupinaKod = lSkupinaKod
				' Closure groups get a fixed prefix, e.g. the name "Dvere" is stored as "Požiarny
				' uzáver - Dvere".
				If lDruhVtz = EnumDruhVTZ.Uzavery Then
					skupina.SkupinaNazov = "Požiarny uzáver - " & lSkupinaNazov
				Else
					skupina.SkupinaNazov = lSkupinaNazov
				End If
				' Electrical groups are tied to the RozvadzaceNN type and to the electrical
				' category variant, and no inspection definition is created for them here. All
				' other kinds get a plain category and a default definition via
				' GetCisDefPrehlByID. That call passes String.Empty as the electrical type, which
				' is harmless because the function converts that argument only for Elektrické.
				If (lDruhVtz = EnumDruhVTZ.Elektrické) Then
					skupina.TypZariadeniaElektricke = EnumTypCiselnika.RozvadzaceNN
					skupina.KategReviznejSpravy = GetKategRevSpravyElektricke(lDruhVtz, EnumTypCiselnika.RozvadzaceNN, lSkupinaKod, uow, True)
				Else
					' Kategória revíznej správy
					skupina.KategReviznejSpravy = GetKategRevSpravy(lDruhVtz, lSkupinaKod, uow, True)
					' Definície prehliadok
					GetCisDefPrehlByID(lDruhVtz, skupina, lInterval, String.Empty, uow, True)
				End If
				' The category and definition are created and assigned before this Save, so they
				' already point at the new group when it is stored.
				skupina.Save()
			End If
			Return skupina
		End Function
		''' <summary>
		''' Vráti pre zadaný kód kategóriu revíznej správ (a prípadne ho aj vytvorí)
		''' </summary>
		Private Shared Function GetKategRevSpravy(lDruhVtz As EnumDruhVTZ, lSkupinaKod As String, uow As UnitOfWorkSelneRix, AddNew As Boolean) As tCisKategoriaReviznejSpravy
			Dim krs As tCisKategoriaReviznejSpravy
			' Categories are keyed by DruhVtz and the name "Kat.:" followed by the group code,
			' e.g. code "A1" gives "Kat.:A1".
			krs = uow.FindObject(Of tCisKategoriaReviznejSpravy)(CriteriaOperator.Parse("DruhVtz = ? AND Nazov = ?", lDruhVtz, "Kat.:" & lSkupinaKod))
			If krs Is Nothing AndAlso AddNew Then
				krs = New tCisKategoriaReviznejSpravy(uow)
				krs.DruhVtz = lDruhVtz
				krs.Nazov = "Kat.:" & lSkupinaKod
				krs.Save()
			End If
			Return krs
		End Function
		''' <summary>
		''' Works like GetKategRevSpravy, but the electrical type is part of both the lookup and the
		''' new record, so one "Kat.:" name can exist once per electrical type.
		''' </summary>
		Private Shared Function GetKategRevSpravyElektricke(lDruhVtz As EnumDruhVTZ, lTypZariadeniaElektricke As EnumTypCiselnika, lSkupinaKod As String, uow As UnitOfWorkSelneRix, AddNew As Boolean) As tCisKategoriaReviznejSpravy
			Dim krs As tCisKategoriaReviznejSpravy
			krs = uow.FindObject(Of tCisKategoriaReviznejSpravy)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND Nazov = ?", lDruhVtz, lTypZariadeniaElektricke, "Kat.:" & lSkupinaKod))
			If krs Is Nothing AndAlso AddNew Then
				krs = New tCisKategoriaReviznejSpravy(uow)
				krs.DruhVtz = lDruhVtz
				krs.Nazov = "Kat.:" & lSkupinaKod
				krs.TypZariadeniaElektricke = lTypZariadeniaElektricke
				krs.Save()
			End If
			Return krs
		End Function
		''' <summary>
		''' Vráti pre zadaný kód definíciu prehliadky (a prípadne ho aj vytvorí)
		''' </summary>
		Private Shared Function GetCisDefPrehlByID(lDruhVtz As EnumDruhVTZ, cisSkupiny As tSkupinaVtz, lInterval As Integer, lTypElektricke As String, uow As UnitOfWorkSelneRix, AddNew As Boolean) As tCisDefiniciePrehliadky
			Dim dp As tCisDefiniciePrehliadky = Nothing
			' The defaults describe a regular inspection done by a revision technician;
			' calibration kinds swap in the calibration and authorised-person names, which then
			' drive both lookups below.
			Dim NazovPrehliadky As String = "Pravidelná prehliadka"
			Dim NazovVykonavatel As String = "Revízny technik"
			If lDruhVtz = EnumDruhVTZ.Kalibrácia Then
				NazovPrehliadky = "Pravidelná kalibrácia"
				NazovVykonavatel = "Autorizovaná osoba"
			End If
			' Druh prehliadky
			Dim druhPrehliadky As tDruhPrehliadky
			' The inspection kind and the performer are created whenever missing, regardless of
			' AddNew. After these blocks neither is Nothing, so whether a definition is produced
			' depends only on cisSkupiny.
			druhPrehliadky = uow.FindObject(Of tDruhPrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND Nazov = ?", lDruhVtz, NazovPrehliadky))
			If druhPrehliadky Is Nothing Then
				druhPrehliadky = New tDruhPrehliadky(uow)
				druhPrehliadky.DruhVtz = lDruhVtz
				druhPrehliadky.Nazov = NazovPrehliadky
				druhPrehliadky.Save()
			End If
			' Výkonateľ prehliadky
			Dim revtech As tVykonavatelPrehliadky
			revtech = uow.FindObject(Of tVykonavatelPrehliadky)(CriteriaOperator.Parse("Vykonavatel = ?", NazovVykonavatel))
			If revtech Is Nothing Then
				revtech = New tVykonavatelPrehliadky(uow)
				revtech.Vykonavatel = NazovVykonavatel
				revtech.Save()
			End If
			' And evaluates all three operands; when cisSkupiny is Nothing the function returns
			' Nothing without creating a definition.
			If (cisSkupiny IsNot Nothing) And (druhPrehliadky IsNot Nothing) And (revtech IsNot Nothing) Then
				If lDruhVtz = EnumDruhVTZ.Elektrické Then
					' For electrical kinds, an existing definition must also match the type text
					' passed in lTypElektricke.
					dp = uow.FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND SkupinaVtz = ? AND DruhPrehliadky = ? AND TypZariadeniaElektricke = ?", lDruhVtz, cisSkupiny.Oid, druhPrehliadky.Oid, lTypElektricke))
				Else
					dp = uow.FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND SkupinaVtz = ? AND DruhPrehliadky = ?", lDruhVtz, cisSkupiny.Oid, druhPrehliadky.Oid))
				End If
				If dp Is Nothing Then
					dp = New tCisDefiniciePrehliadky(uow)
					dp.SkupinaVtz = CType(cisSkupiny, tSkupinaVtz)
					dp.DruhVtz = lDruhVtz
					dp.Popis = NazovPrehliadky
					dp.DruhPrehliadky = druhPrehliadky
					dp.VykonavatelPrehliadky = revtech
					' Known group codes override the requested interval, compared
					' case-insensitively under Option Compare Text. For example, group "FVZ"
					' called with lInterval 24 gets 36, while an unknown code keeps 24.
					Select Case cisSkupiny.SkupinaKod
						Case "Dvere"
							dp.Interval = 12
						Case "Dýchač"
							dp.Interval = 60
						Case "FVZ"
							dp.Interval = 36
						Case "Prestup"
							dp.Interval = 12
						Case "Klapka"
							dp.Interval = 12
						Case Else
							dp.Interval = lInterval
					End Select
					dp.GenerujPodla = EnumGenerujPodla.TypuVTZ
					dp.VynechatNoveZariadenie = False
					' CInt runs only for electrical kinds, so lTypElektricke must then hold a
					' numeric string; String.Empty would fail to convert.
					If lDruhVtz = EnumDruhVTZ.Elektrické Then dp.TypZariadeniaElektricke = CInt(lTypElektricke)
					dp.SaveAndCommit()
				End If
			End If
			Return dp
		End Function
		''' <summary>
		''' Vráti pre zadaný kód definíciu prehliadky (a prípadne ho aj vytvorí)
		''' </summary>
		Private Shared Function GetCisDefPrehlByNazovPrehliadky(lDruhVtz As EnumDruhVTZ, cisSkupiny As tSkupinaVtz, lNazovPrehliadky As String, lInterval As Integer, lMierka As eMierka, lTypElektricke As EnumTypCiselnika, uow As UnitOfWorkSelneRix, AddNew As Boolean) As tCisDefiniciePrehliadky
			' Unlike GetCisDefPrehlByID, the inspection kind is keyed by the caller's name and the
			' performer is always the revision technician. Interval and scale come straight from
			' the arguments, with no group-code override.
			Dim dp As tCisDefiniciePrehliadky = Nothing
			Dim NazovVykonavatel As String = "Revízny technik"
			' Druh prehliadky
			Dim druhPrehliadky As tDruhPrehliadky
			druhPrehliadky = uow.FindObject(Of tDruhPrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND Nazov = ?", lDruhVtz, lNazovPrehliadky))
			If druhPrehliadky Is Nothing Then
				druhPrehliadky = New tDruhPrehliadky(uow)
				druhPrehliadky.DruhVtz = lDruhVtz
				druhPrehliadky.Nazov = lNazovPrehliadky
				druhPrehliadky.Save()
			End If
			' Výkonatel prehliadky
			Dim revtech As tVykonavatelPrehliadky
			revtech = uow.FindObject(Of tVykonavatelPrehliadky)(CriteriaOperator.Parse("Vykonavatel = ?", NazovVykonavatel))
			If revtech Is Nothing Then
				revtech = New tVykonavatelPrehliadky(uow)
				revtech.Vykonavatel = NazovVykonavatel
				revtech.Save()
			End If
			If (cisSkupiny IsNot Nothing) And (druhPrehliadky IsNot Nothing) And (revtech IsNot Nothing) Then
				If lDruhVtz = EnumDruhVTZ.Elektrické Then
					' Here the electrical type is the enum value itself, used both in the lookup
					' and on the new record, so no string conversion is involved.
					dp = uow.FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND SkupinaVtz = ? AND DruhPrehliadky = ? AND TypZariadeniaElektricke = ?", lDruhVtz, cisSkupiny.Oid, druhPrehliadky.Oid, lTypElektricke))
				Else
					dp = uow.FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND SkupinaVtz = ? AND DruhPrehliadky = ?", lDruhVtz, cisSkupiny.Oid, druhPrehliadky.Oid))
				End If
				If dp Is Nothing Then
					dp = New tCisDefiniciePrehliadky(uow)
					dp.SkupinaVtz = CType(cisSkupiny, tSkupinaVtz)
					dp.DruhVtz = lDruhVtz
					dp.Popis = lNazovPrehliadky
					dp.DruhPrehliadky = druhPrehliadky
					dp.VykonavatelPrehliadky = revtech
					dp.Interval = lInterval
					dp.Mierka = lMierka
					dp.GenerujPodla = EnumGenerujPodla.TypuVTZ
					dp.VynechatNoveZariadenie = False
					If lDruhVtz = EnumDruhVTZ.Elektrické Then dp.TypZariadeniaElektricke = lTypElektricke
					dp.SaveAndCommit()
				End If
			End If
			Return dp
		End Function
		''' <summary>
		''' Vráti pre zadaný kód skupinu UTZ (a prípadne ho aj vytvorí)
		''' </summary>
		Public Shared Function GetSkupinaUTZByKod(lDruhUtz As EnumDruhUTZ, lSkupinaKod As String, lSkupinaNazov As String, lInterval As Integer, uow As UnitOfWorkSelneRix, AddNew As Boolean) As tSkupinaUtz
			Dim skupina As tSkupinaUtz
			' UTZ groups are unique per DruhUtz plus SkupinaKod; a missing group is returned as
			' Nothing unless AddNew is True.
			skupina = uow.FindObject(Of tSkupinaUtz)(CriteriaOperator.Parse("DruhUtz = ? AND SkupinaKod = ?", lDruhUtz, lSkupinaKod))
			If skupina Is Nothing AndAlso AddNew Then
				skupina = New tSkupinaUtz(uow)
				skupina.DruhUtz = lDruhUtz
				skupina.SkupinaKod = lSkupinaKod
				skupina.SkupinaNazov = lSkupinaNazov
				' The group is saved before its default inspection definition is created. An
				' existing group is returned without checking or adding definitions.
				skupina.Save()
				' Definície prehliadok
				GetCisDefPrehlUTZByID(lDruhUtz, skupina, lInterval, String.Empty, uow, True)
			End If
			Return skupina
		End Function
		''' <summary>
		''' Vráti pre zadaný kód definíciu prehliadky (a prípadne ho aj vytvorí)
		''' </summary>
		Private Shared Function GetCisDefPrehlUTZByID(lDruhUtz As EnumDruhUTZ, cisSkupiny As tSkupinaUtz, lInterval As Integer, lTypElektricke As String, uow As UnitOfWorkSelneRix, AddNew As Boolean) As tUtzCisDefiniciaPrehliadky
			Dim dp As tUtzCisDefiniciaPrehliadky = Nothing
			' UTZ definitions always use the "Odborná prehliadka" kind performed by a revision
			' technician, and both are created on demand in the UTZ catalogs.
			Dim NazovPrehliadky As String = "Odborná prehliadka"
			Dim NazovVykonavatel As String = "Revízny technik"
			' Druh prehliadky
			Dim druhPrehliadky As tUtzDruhPrehliadky
			druhPrehliadky = uow.FindObject(Of tUtzDruhPrehliadky)(CriteriaOperator.Parse("DruhUtz = ? AND Nazov = ?", lDruhUtz, NazovPrehliadky))
			If druhPrehliadky Is Nothing Then
				druhPrehliadky = New tUtzDruhPrehliadky(uow)
				druhPrehliadky.DruhUtz = lDruhUtz
				druhPrehliadky.Nazov = NazovPrehliadky
				druhPrehliadky.Save()
			End If
			' Výkonateľ prehliadky
			Dim revtech As tUtzVykonavatelPrehliadky
			revtech = uow.FindObject(Of tUtzVykonavatelPrehliadky)(CriteriaOperator.Parse("Vykonavatel = ?", NazovVykonavatel))
			If revtech Is Nothing Then
				revtech = New tUtzVykonavatelPrehliadky(uow)
				revtech.Vykonavatel = NazovVykonavatel
				revtech.Save()
			End If
			If (cisSkupiny IsNot Nothing) And (druhPrehliadky IsNot Nothing) And (revtech IsNot Nothing) Then
				' Existing definitions are matched by kind, group and inspection kind only. Unlike
				' the VTZ variant, there is no electrical-type filter, and no scale is set on
				' creation.
				dp = uow.FindObject(Of tUtzCisDefiniciaPrehliadky)(CriteriaOperator.Parse("DruhUtz = ? AND SkupinaUtz = ? AND DruhPrehliadky = ?", lDruhUtz, cisSkupiny.Oid, druhPrehliadky.Oid))
				If dp Is Nothing Then
					dp = New tUtzCisDefiniciaPrehliadky(uow)
					dp.SkupinaUtz = CType(cisSkupiny, tSkupinaUtz)
					dp.DruhUtz = lDruhUtz
					dp.Popis = NazovPrehliadky
					dp.DruhPrehliadky = druhPrehliadky
					dp.VykonavatelPrehliadky = revtech
					' Group "E2/Eb" is fixed at 24 whatever lInterval is; any other code keeps
					' lInterval, e.g. 12 stays 12.
					Select Case cisSkupiny.SkupinaKod
						Case "E2/Eb"
							dp.Interval = 24
						Case Else
							dp.Interval = lInterval
					End Select
					dp.GenerujPodla = EnumGenerujPodla.TypuVTZ
					dp.SaveAndCommit()
				End If
			End If
			Return dp
		End Function
		Private Shared Function GetBudova(ByVal uow As UnitOfWorkSelneRix, lBudovaNazov As String, AddNew As Boolean) As tUmiestnenieBudova
			Dim b As tUmiestnenieBudova
			' Buildings are matched by name only; the result is Nothing when no match exists and
			' AddNew is False.
			b = uow.FindObject(Of tUmiestnenieBudova)(CriteriaOperator.Parse("Nazov = ?", lBudovaNazov))
			If (b Is Nothing) AndAlso (AddNew) Then
				b = New tUmiestnenieBudova(uow)
				b.Nazov = lBudovaNazov
				b.Save()
			End If
			Return b
		End Function

		Private Shared Function GetPoschodie(ByVal uow As UnitOfWorkSelneRix, lPoschodieNazov As String, AddNew As Boolean) As tUmiestneniePoschodie
			Dim p As tUmiestneniePoschodie
			' Floors are matched by name alone, not per building, so two buildings with a floor of
			' the same name share one record.
			p = uow.FindObject(Of tUmiestneniePoschodie)(CriteriaOperator.Parse("Nazov = ?", lPoschodieNazov))
			If (p Is Nothing) AndAlso (AddNew) Then
				p = New tUmiestneniePoschodie(uow)
				p.Nazov = lPoschodieNazov
				p.Save()
			End If
			Return p
		End Function

	End Class
End Namespace
