' Seeds the UTZ code lists (inspection kinds, performers, device groups and inspection
' definitions) from default XML files, and generates planned inspections for a single device from
' its assigned definitions. VytvorCiselnikyUTZ drives the import: it applies module permissions,
' loads kinds and performers, then for each device kind loads groups before definitions.
' Definition records find their group, kind and performer by lookup and are skipped when any is
' missing, so this order matters. Each loader opens its own unit of work and only creates records
' that are not found, so re-running the import leaves existing rows as they are. PrehliadkaJedna
' re-links a device's inspections to its definitions and calls PridajJednuPrehliadku per
' definition, which computes due dates with PridajIntervalPodlaMierky.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering

Public Class DatoveFunkcieUTZ
	Public Shared Sub ImportCiselnikovUTZ(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
		' The import is skipped entirely for the default-company-settings conversion mode; every
		' other mode builds the code lists.
		If lenRocne <> eRocneKonverzie.VýchodzieNastavenieFirmyEcosun Then
			VytvorCiselnikyUTZ(lAplikaciaData, lenRocne)
		End If
	End Sub

	Public Shared Sub VytvorCiselnikyUTZ(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
		' This unit of work is only used for the permission step; each Napln loader creates and
		' commits its own.
		Dim uow As New UnitOfWorkEcoSun(lAplikaciaData)
		Dim FN As String
		Dim lFN As String

		PovoleniaUTZModulov(lAplikaciaData, uow)

		FN = lAplikaciaData.DajDefDataXml("UtzDruhyPrehliadok", EnumDefDir.DefaultData, "xml")
		If My.Computer.FileSystem.FileExists(FN) Then NaplnDruhPrehliadky(lAplikaciaData, FN)

		FN = lAplikaciaData.DajDefDataXml("UtzVykonavatelia", EnumDefDir.DefaultData, "xml")
		If My.Computer.FileSystem.FileExists(FN) Then NaplnVykonavatel(lAplikaciaData, FN)

		FN = lAplikaciaData.DajDefDataXml("UtzCisDefiniciePrehliadkyDopravneZar", EnumDefDir.DefaultData, "xml")
		lFN = lAplikaciaData.DajDefDataXml("SkupinaUTZDopravneZar", EnumDefDir.DefaultData, "xml")
		' Both the definitions file and the groups file must exist for a device kind; otherwise
		' neither is loaded for it.
		If My.Computer.FileSystem.FileExists(FN) And My.Computer.FileSystem.FileExists(lFN) Then
			' Groups are loaded before definitions because NaplnCisDefiniciePrehliadky skips any
			' record whose group code cannot be found.
			NaplnSkupinaUTZ(lAplikaciaData, lFN, EnumDruhUTZ.Dopravné)
			NaplnCisDefiniciePrehliadky(lAplikaciaData, FN, EnumDruhUTZ.Dopravné)
		End If

		FN = lAplikaciaData.DajDefDataXml("UtzCisDefiniciePrehliadkyElektrickeZar", EnumDefDir.DefaultData, "xml")
		lFN = lAplikaciaData.DajDefDataXml("SkupinaUTZElektrickeZar", EnumDefDir.DefaultData, "xml")
		If My.Computer.FileSystem.FileExists(FN) And My.Computer.FileSystem.FileExists(lFN) Then
			NaplnSkupinaUTZ(lAplikaciaData, lFN, EnumDruhUTZ.Elektrické)
			NaplnCisDefiniciePrehliadky(lAplikaciaData, FN, EnumDruhUTZ.Elektrické)
		End If

		FN = lAplikaciaData.DajDefDataXml("UtzCisDefiniciePrehliadkyPlynoveZar", EnumDefDir.DefaultData, "xml")
		lFN = lAplikaciaData.DajDefDataXml("SkupinaUTZPlynoveZar", EnumDefDir.DefaultData, "xml")
		If My.Computer.FileSystem.FileExists(FN) And My.Computer.FileSystem.FileExists(lFN) Then
			NaplnSkupinaUTZ(lAplikaciaData, lFN, EnumDruhUTZ.Plynové)
			NaplnCisDefiniciePrehliadky(lAplikaciaData, FN, EnumDruhUTZ.Plynové)
		End If

		FN = lAplikaciaData.DajDefDataXml("UtzCisDefiniciePrehliadkyTlakoveZar", EnumDefDir.DefaultData, "xml")
		lFN = lAplikaciaData.DajDefDataXml("SkupinaUTZTlakoveZar", EnumDefDir.DefaultData, "xml")
		If My.Computer.FileSystem.FileExists(FN) And My.Computer.FileSystem.FileExists(lFN) Then
			NaplnSkupinaUTZ(lAplikaciaData, lFN, EnumDruhUTZ.Tlakové)
			NaplnCisDefiniciePrehliadky(lAplikaciaData, FN, EnumDruhUTZ.Tlakové)
		End If

		FN = lAplikaciaData.DajDefDataXml("UtzCisDefiniciePrehliadkyZdvihacieZar", EnumDefDir.DefaultData, "xml")
		lFN = lAplikaciaData.DajDefDataXml("SkupinaUTZZdvihacieZar", EnumDefDir.DefaultData, "xml")
		If My.Computer.FileSystem.FileExists(FN) And My.Computer.FileSystem.FileExists(lFN) Then
			NaplnSkupinaUTZ(lAplikaciaData, lFN, EnumDruhUTZ.Zdvíhacie)
			NaplnCisDefiniciePrehliadky(lAplikaciaData, FN, EnumDruhUTZ.Zdvíhacie)
		End If

		FN = lAplikaciaData.DajDefDataXml("UtzCisDefiniciePrehliadkyKontajnery", EnumDefDir.DefaultData, "xml")
		lFN = lAplikaciaData.DajDefDataXml("SkupinaUTZKontajnery", EnumDefDir.DefaultData, "xml")
		If My.Computer.FileSystem.FileExists(FN) And My.Computer.FileSystem.FileExists(lFN) Then
			NaplnSkupinaUTZ(lAplikaciaData, lFN, EnumDruhUTZ.Kontajnery)
			NaplnCisDefiniciePrehliadky(lAplikaciaData, FN, EnumDruhUTZ.Kontajnery)
		End If
	End Sub
	''' <summary>
	''' Applies UTZ module permissions through the validator of the first global settings record and
	''' commits; does nothing when no such record exists.
	''' </summary>
	Private Shared Sub PovoleniaUTZModulov(lAplikaciaData As AplikaciaData, uow As UnitOfWorkEcoSun)
		Dim UTZPovolenia As XPCollectionSun(Of tNastaveniaEcoSunGlobal)
		Dim MyObjUtz As tNastaveniaEcoSunGlobal
		Dim MyValid As tNastaveniaEcoSunGlobalValidator

		UTZPovolenia = New XPCollectionSun(Of tNastaveniaEcoSunGlobal)(uow)
		If UTZPovolenia.Count <> 0 Then
			MyObjUtz = UTZPovolenia(0)
			MyValid = MyObjUtz.Validator
			MyValid.UTZPovolenia(MyObjUtz)
			uow.CommitChanges()
		End If
	End Sub
	''' <summary>
	''' Adds one inspection kind per XML record, keyed by name plus UTZ kind, committing after every
	''' record so an exception midway keeps the earlier ones.
	''' </summary>
	Public Shared Sub NaplnDruhPrehliadky(lAplikaciaData As AplikaciaData, FileNameX As String)
		Dim uow As New UnitOfWorkEcoSun(lAplikaciaData)
		Dim MyXML As System.Xml.XmlDocument
		Dim lDruhPrehliadky As tUtzDruhPrehliadky

		MyXML = New System.Xml.XmlDocument()
		MyXML.Load(FileNameX)
		For Each Zaznam As System.Xml.XmlNode In MyXML.DocumentElement.ChildNodes
			' Child elements with no children of their own (for example, comments or empty
			' elements) are not records and are skipped.
			If Zaznam.ChildNodes.Count = 0 Then Continue For

			' The DruhUTZ element holds the numeric enum value, so it must parse as an integer or
			' CInt throws.
			lDruhPrehliadky = uow.FindObject(Of tUtzDruhPrehliadky)(CriteriaOperator.Parse("Nazov = ? AND DruhUtz = ?", Zaznam("DruhPrehliadky").InnerXml, CType(CInt(Zaznam("DruhUTZ").InnerXml), EnumDruhUTZ)))
			If lDruhPrehliadky Is Nothing Then
				lDruhPrehliadky = New tUtzDruhPrehliadky(uow)
				lDruhPrehliadky.Nazov = Zaznam("DruhPrehliadky").InnerXml
				lDruhPrehliadky.DruhUtz = CType(CInt(Zaznam("DruhUTZ").InnerXml), EnumDruhUTZ)
			End If

			lDruhPrehliadky.Save()
			uow.CommitChanges()
		Next
	End Sub
	''' <summary>
	''' Adds performers keyed by their full name; the abbreviation is only written when the record
	''' is new, yet definitions later look performers up by abbreviation.
	''' </summary>
	Public Shared Sub NaplnVykonavatel(lAplikaciaData As AplikaciaData, FileNameX As String)
		Dim uow As New UnitOfWorkEcoSun(lAplikaciaData)
		Dim MyXML As System.Xml.XmlDocument
		Dim lVykonavatel As tUtzVykonavatelPrehliadky

		MyXML = New System.Xml.XmlDocument()
		MyXML.Load(FileNameX)

		For Each Zaznam As System.Xml.XmlNode In MyXML.DocumentElement.ChildNodes
			If Zaznam.ChildNodes.Count = 0 Then Continue For

			lVykonavatel = uow.FindObject(Of tUtzVykonavatelPrehliadky)(CriteriaOperator.Parse("Vykonavatel = ?", Zaznam("vykonavatel").InnerXml))

			If lVykonavatel Is Nothing Then
				lVykonavatel = New tUtzVykonavatelPrehliadky(uow)
				lVykonavatel.Skratka = Zaznam("skratka").InnerXml
				lVykonavatel.Vykonavatel = Zaznam("vykonavatel").InnerXml
			End If

			lVykonavatel.Save()
			uow.CommitChanges()
		Next
	End Sub
	''' <summary>
	''' Adds device groups for one UTZ kind, keyed by kind plus group code; the kind comes from the
	''' caller, not from the file.
	''' </summary>
	Public Shared Sub NaplnSkupinaUTZ(lAplikaciaData As AplikaciaData, FileNameX As String, lDruhUTZ As EnumDruhUTZ)
		Dim uow As New UnitOfWorkEcoSun(lAplikaciaData)
		Dim MyXML As System.Xml.XmlDocument
		Dim lSkupinaUtz As tSkupinaUtz

		MyXML = New System.Xml.XmlDocument()
		MyXML.Load(FileNameX)

		For Each Zaznam As System.Xml.XmlNode In MyXML.DocumentElement.ChildNodes
			If Zaznam.ChildNodes.Count = 0 Then Continue For

			lSkupinaUtz = uow.FindObject(Of tSkupinaUtz)(CriteriaOperator.Parse("DruhUtz = ? AND SkupinaKod = ?", lDruhUTZ, Zaznam("SkupinaKod").InnerXml))

			If lSkupinaUtz Is Nothing Then
				lSkupinaUtz = New tSkupinaUtz(uow)
				lSkupinaUtz.DruhUtz = lDruhUTZ
				lSkupinaUtz.SkupinaKod = Zaznam("SkupinaKod").InnerXml
				' Names longer than 500 characters are cut to their first 500.
				lSkupinaUtz.SkupinaNazov = Left(Zaznam("SkupinaNazov").InnerXml, 500)
				' Only pressure and lifting groups carry a device-subtype enum, read from
				' DruhTlakoveZar or DruhZdvihacieZar respectively; other kinds ignore these
				' elements.
				If lDruhUTZ = EnumDruhUTZ.Tlakové Then
					lSkupinaUtz.DruhZariadeniaTlakove = CType(CInt(Zaznam("DruhTlakoveZar").InnerXml), EnumDruhTlakovehoZariadeniaUtz)
				ElseIf lDruhUTZ = EnumDruhUTZ.Zdvíhacie Then
					lSkupinaUtz.DruhZariadeniaZdvihacie = CType(CInt(Zaznam("DruhZdvihacieZar").InnerXml), EnumDruhZdvihaciehoZariadeniaUtz)
				End If
			End If

			lSkupinaUtz.Save()
			uow.CommitChanges()
		Next
	End Sub

	''' <summary>
	''' Adds inspection definitions for one UTZ kind, linking each to a group (by code), an
	''' inspection kind (by name) and a performer (by abbreviation); unlike the other loaders it
	''' commits once after the loop.
	''' </summary>
	Public Shared Sub NaplnCisDefiniciePrehliadky(lAplikaciaData As AplikaciaData, FileNameX As String, lDruhUTZ As EnumDruhUTZ)
		Dim uow As New UnitOfWorkEcoSun(lAplikaciaData)
		Dim MyXML As System.Xml.XmlDocument
		Dim lCiselUtzPrehliadky As tUtzCisDefiniciaPrehliadky
		Dim lSkupinaUtz As tSkupinaUtz
		Dim lDruh As tUtzDruhPrehliadky
		Dim lVykonavatel As tUtzVykonavatelPrehliadky
		Dim lGeneruj As EnumGenerujPodla

		MyXML = New System.Xml.XmlDocument()
		MyXML.Load(FileNameX)

		For Each Zaznam As System.Xml.XmlNode In MyXML.DocumentElement.ChildNodes
			If Zaznam.ChildNodes.Count = 0 Then Continue For

			lSkupinaUtz = uow.FindObject(Of tSkupinaUtz)(CriteriaOperator.Parse("DruhUtz = ? AND SkupinaKod = ?", lDruhUTZ, Zaznam("SkupinaUtz").InnerXml))
			lDruh = uow.FindObject(Of tUtzDruhPrehliadky)(CriteriaOperator.Parse("DruhUtz = ? AND Nazov = ?", lDruhUTZ, Zaznam("DruhPrehliadky").InnerXml))
			lVykonavatel = uow.FindObject(Of tUtzVykonavatelPrehliadky)(CriteriaOperator.Parse("Skratka = ?", Zaznam("Vykonavatel").InnerXml))

			' A record is dropped silently when any of its three references is not in the database
			' yet.
			If lSkupinaUtz Is Nothing Or lDruh Is Nothing Or lVykonavatel Is Nothing Then
				Continue For
			End If

			' Uniqueness is per kind, group and inspection kind, so a second record with the same
			' triple but another performer or interval is ignored.
			lCiselUtzPrehliadky = uow.FindObject(Of tUtzCisDefiniciaPrehliadky)(CriteriaOperator.Parse("DruhUtz = ? AND SkupinaUtz = ? AND DruhPrehliadky = ?", lDruhUTZ, lSkupinaUtz.Oid, lDruh.Oid))
			If lCiselUtzPrehliadky Is Nothing Then
				lCiselUtzPrehliadky = New tUtzCisDefiniciaPrehliadky(uow)

				lCiselUtzPrehliadky.SkupinaUtz = lSkupinaUtz
				lCiselUtzPrehliadky.DruhUtz = lDruhUTZ
				lCiselUtzPrehliadky.DruhPrehliadky = lDruh
				lCiselUtzPrehliadky.Popis = Zaznam("Popis").InnerXml
				lCiselUtzPrehliadky.VykonavatelPrehliadky = lVykonavatel

				lCiselUtzPrehliadky.Interval = CInt(Zaznam("Interval").InnerXml)
				' The interval from the file is always taken as months.
				lCiselUtzPrehliadky.Mierka = eMierka.Mesiace

				' generuj podla
				lGeneruj = CType(CInt(Zaznam("GenerujPodla").InnerXml), EnumGenerujPodla)
				lCiselUtzPrehliadky.GenerujPodla = lGeneruj

				' The first-piece-test flag is read only for transport and lifting devices, and
				' only when the element is non-empty; CBool then needs a value such as True or
				' False.
				If lDruhUTZ = EnumDruhUTZ.Dopravné Or lDruhUTZ = EnumDruhUTZ.Zdvíhacie Then
					If Not Zaznam("LenSkuskaPrvehoKs").InnerXml = String.Empty Then _
						lCiselUtzPrehliadky.LenSkuskaPrvehoKs = CBool(Zaznam("LenSkuskaPrvehoKs").InnerXml)
				End If
			End If

			lCiselUtzPrehliadky.Save()
		Next

		uow.CommitChanges()
	End Sub

	''' <summary>
	''' Veta is a device accessed late-bound; decommissioned devices are left untouched. The
	''' responsible user is the device's technician, or the current user of the device's session
	''' when none is set.
	''' </summary>
	Public Shared Sub PrehliadkaJedna(Veta As Object, lEditObject As tUtzPrehliadka)
		Dim oDefinicia As tUtzDefiniciaPrehliadky
		Dim oZariadenie As tZariadenie
		Dim JeUlozeny As Boolean = False
		Dim Zodpovedny As tUzivatel

		If Veta Is Nothing Then Exit Sub
		oZariadenie = CType(Veta, tZariadenie)
		Zodpovedny = oZariadenie.Technik
		If Zodpovedny Is Nothing Then Zodpovedny = oZariadenie.oAplikaciaData.AktualnyUzivatelFromUnit(oZariadenie.Session)
		If Not oZariadenie.Stav Is Nothing Then
			If oZariadenie.Stav.Nazov = Konstanty.STR_ZariadenieVyradeneZPrevadzky Then Exit Sub
		End If

		' aktualizujeme definicie prehliadok
		For Each lPrehliadka As tUtzPrehliadka In Veta.Prehliadky
			JeUlozeny = False
			' An inspection counts as correctly linked when its definition is the device's own
			' definition record for one of the device's definitions, found through the reference
			' property named by VratMenoStlpca.
			For Each lDefinicia As tUtzDefiniciaPrehliadky In Veta.DefiniciePrehliadok
				oDefinicia = oZariadenie.Session.FindObject(Of tUtzDefiniciaPrehliadky)(CriteriaOperator.Parse(
						   String.Format("({0} = ? )", DatoveFunkcieUTZ.VratMenoStlpca(oZariadenie.DruhUtz)) _
								& " And Definicia = ?", oZariadenie, lDefinicia.Definicia))
				If Not lPrehliadka.DefiniciaPrehliadky Is Nothing AndAlso Not oDefinicia Is Nothing Then
					If lPrehliadka.DefiniciaPrehliadky.Oid = oDefinicia.Oid Then
						JeUlozeny = True
					End If
				End If
			Next
			' Unlinked inspections are re-pointed: by the same code-list definition when they have
			' one, otherwise by the first device definition whose code-list definition has the
			' inspection's kind; each change is committed immediately.
			If JeUlozeny = False Then
				If lPrehliadka.DefiniciaPrehliadky IsNot Nothing Then
					oDefinicia = oZariadenie.Session.FindObject(Of tUtzDefiniciaPrehliadky)(CriteriaOperator.Parse(
						   String.Format("({0} = ? )", DatoveFunkcieUTZ.VratMenoStlpca(oZariadenie.DruhUtz)) _
								& " And Definicia = ?", oZariadenie, lPrehliadka.DefiniciaPrehliadky.Definicia))
				Else
					oDefinicia = oZariadenie.Session.FindObject(Of tUtzDefiniciaPrehliadky)(CriteriaOperator.Parse(
						   String.Format("({0} = ? )", DatoveFunkcieUTZ.VratMenoStlpca(oZariadenie.DruhUtz)) _
								& " And Definicia.DruhPrehliadky = ?", oZariadenie, lPrehliadka.DruhPrehliadky))
				End If
				If Not oDefinicia Is Nothing Then
					lPrehliadka.DefiniciaPrehliadky = oDefinicia
					lPrehliadka.SaveAndCommit()
				End If
			End If
		Next

		' pridáme definicie prehliadok ak nejaké chýbajú
		For Each lDefinicia As tUtzDefiniciaPrehliadky In Veta.DefiniciePrehliadok
			' After re-linking, each definition gets a new planned inspection if
			' PridajJednuPrehliadku decides one is due.
			lEditObject = PridajJednuPrehliadku(Veta, lDefinicia, Zodpovedny, lEditObject)
		Next
	End Sub

	''' <summary>
	''' Maps a UTZ kind to the name of the device reference property used in definition criteria;
	''' any other value yields an empty string, which would produce an unparsable criterion.
	''' </summary>
	Public Shared Function VratMenoStlpca(druhUtz As EnumDruhUTZ) As String
		Dim result As String = String.Empty
		Select Case druhUtz
			Case EnumDruhUTZ.Dopravné
				Return "ZariadenieDopravne"
			Case EnumDruhUTZ.Elektrické
				Return "ZariadenieElektricke"
			Case EnumDruhUTZ.Plynové
				Return "ZariadeniePlynove"
			Case EnumDruhUTZ.Tlakové
				Return "ZariadenieTlakove"
			Case EnumDruhUTZ.Zdvíhacie
				Return "ZariadenieZdvihacie"
			Case EnumDruhUTZ.Kontajnery
				Return "Kontajner"
		End Select
		Return result
	End Function

	''' <summary>
	''' Adds lPridaj units to the date; weeks become days times seven, and unknown scales fall back
	''' to months. AddMonths clamps to month end, so the 31st plus one month in a 30-day month gives
	''' the 30th.
	''' </summary>
	Public Shared Function PridajIntervalPodlaMierky(lDatum As Date, lPridaj As Integer, lMierka As eMierka) As Date
		Select Case lMierka
			Case eMierka.Dni
				lDatum = lDatum.AddDays(lPridaj)
			Case eMierka.Tyzdne
				lDatum = lDatum.AddDays(lPridaj * 7)
			Case eMierka.Mesiace
				lDatum = lDatum.AddMonths(lPridaj)
			Case Else
				lDatum = lDatum.AddMonths(lPridaj)
		End Select

		Return lDatum
	End Function

	''' <summary>
	''' Creates, saves and commits one planned inspection for the device and definition, returning
	''' it, or returns Nothing when the definition lacks a code-list definition or performer, or
	''' when no new inspection is due.
	''' </summary>
	Private Shared Function PridajJednuPrehliadku(Zaznam As Object, lDefinicia As tUtzDefiniciaPrehliadky, DajZodovedny As tUzivatel, lEditObject As tUtzPrehliadka) As tUtzPrehliadka
		Dim objPrehliadka As tUtzPrehliadka = Nothing
		Dim oZariadenie2 As tZariadenie
		Dim lDatumVyroby As Date
		Dim lDatumZaradenia As Date

		If Zaznam.DefiniciePrehliadok Is Nothing Then Return objPrehliadka

		oZariadenie2 = Zaznam
		If oZariadenie2 Is Nothing Then Return objPrehliadka

		If Not lDefinicia.Definicia Is Nothing Then
			Dim lDruhObj As tUtzDruhPrehliadky = lDefinicia.Definicia.DruhPrehliadky
			Dim lVykonavatelObj As tUtzVykonavatelPrehliadky = lDefinicia.Definicia.VykonavatelPrehliadky
			If Not lDefinicia.Definicia.VykonavatelPrehliadky Is Nothing Then
				Dim lInterval As Integer = lDefinicia.Interval
				Dim lMierka As eMierka = lDefinicia.Mierka
				Dim Pokracuj As Boolean = True
				Dim DatumPoslPr As DateTime = Nothing
				Dim lTypAktivita As tTypAktivity = Nothing

				'nájde typ aktivity
				lTypAktivita = DatoveFunkcieEcosun.GetTypAktivityByNazov(Konstanty.STR_TypUlohyPrehliadkyUtz, Zaznam.Session, True)
				'nájde poslednú prehliadku, pokiaľ už nejakú prehliadku má
				For Each objPr As tUtzPrehliadka In Zaznam.Prehliadky
					If objPr.DefiniciaPrehliadky Is Nothing Then Continue For

					Dim lPrDruh As tUtzDruhPrehliadky = objPr.DruhPrehliadky
					Dim lPrVyk As tUtzVykonavatelPrehliadky = objPr.VykonavatelPrehliadky

					' Only earlier inspections with the same kind, performer and device definition
					' are considered for this definition.
					If (lPrDruh.Oid = lDruhObj.Oid And lPrVyk.Oid = lVykonavatelObj.Oid And objPr.DefiniciaPrehliadky.Oid = lDefinicia.Oid) Then
						' An inspection with no date is still open, so no new one is planned while
						' it exists.
						If objPr.Datum = Nothing Then
							' ak už existuje neuzatvorená prehliadka, nebudeme pokračovať
							Pokracuj = False
						Else
							' The newest dated inspection wins, and its recorded device status
							' (and for transport devices its state description and suitability) is
							' copied back onto the device.
							If DatumPoslPr < objPr.Datum Then
								' načítame najnovší stav
								DatumPoslPr = objPr.Datum
								objPr.Zariadenie.Stav = objPr.StavZariadenia
								If objPr.ZariadenieDopravne IsNot Nothing Then
									objPr.ZariadenieDopravne.PopisStavu = objPr.PopisStavu
									objPr.ZariadenieDopravne.VyhovujePrevadzke = objPr.VyhovujePrevadzke
								End If
							End If
						End If
					End If
				Next

				' An interval of zero means a one-off inspection: once a dated inspection exists,
				' nothing further is planned.
				If Pokracuj And DatumPoslPr <> Nothing And lInterval = 0 Then Pokracuj = False

				If Pokracuj Then
					objPrehliadka = New tUtzPrehliadka(Zaznam.Session)
					objPrehliadka.DefiniciaPrehliadky = lDefinicia
					objPrehliadka.Zodpovedny = DajZodovedny
					If lTypAktivita IsNot Nothing Then objPrehliadka.PlanAktivita = lTypAktivita
					Dim lNazo As String
					Dim lHodnotaI As Object
					Dim lEUP As enumUdajePrehliadkyUTZ
					Dim lNazovPrehliadky As String = String.Empty

					' The subject text is assembled from up to six configured parts
					' UtzNazovPrehliadky1 to 6; after every set part other than Nič, except the
					' sixth, the configured separator is appended. With parts Prehliadka and
					' Druh_prehliadky and separator " - " the text reads "Prehliadka - " plus the
					' kind name plus " - ".
					For X As Integer = 1 To 6
						lHodnotaI = CType(oZariadenie2.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.GetMemberValue("UtzNazovPrehliadky" & X.ToString)
						If DataSpolFun.MaHodnotu(lHodnotaI) Then
							lEUP = CType(lHodnotaI, enumUdajePrehliadkyUTZ)
							Select Case lEUP
								Case enumUdajePrehliadkyUTZ.Prehliadka
									lNazovPrehliadky = lNazovPrehliadky & "Prehliadka"
								Case enumUdajePrehliadkyUTZ.Druh_UTZ
									If oZariadenie2 IsNot Nothing Then lNazovPrehliadky = lNazovPrehliadky & oZariadenie2.DruhUtz.ToString
								Case enumUdajePrehliadkyUTZ.Druh_prehliadky
									If lDruhObj.Nazov IsNot Nothing Then lNazovPrehliadky = lNazovPrehliadky & lDruhObj.Nazov.Trim
								Case enumUdajePrehliadkyUTZ.Vykonávateľ_prehliadky
									If lVykonavatelObj.Vykonavatel IsNot Nothing Then lNazovPrehliadky = lNazovPrehliadky & lVykonavatelObj.Vykonavatel.Trim
								Case enumUdajePrehliadkyUTZ.Evidenčné_číslo_zariadenia
									If oZariadenie2 IsNot Nothing Then lNazovPrehliadky = lNazovPrehliadky & oZariadenie2.EvidencneCislo
								Case enumUdajePrehliadkyUTZ.Názov_zariadenia
									If oZariadenie2 IsNot Nothing Then lNazovPrehliadky = lNazovPrehliadky & oZariadenie2.Nazov
								Case enumUdajePrehliadkyUTZ.Organizácia
									If oZariadenie2 IsNot Nothing Then
										If oZariadenie2.Organizacia IsNot Nothing Then lNazovPrehliadky = lNazovPrehliadky & oZariadenie2.Organizacia.Nazov
									End If
							End Select

							If lEUP <> enumUdajePrehliadkyUTZ.Nič AndAlso X <> 6 Then
								lNazovPrehliadky = lNazovPrehliadky & CType(oZariadenie2.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.UtzOddelovacUdajov
							End If
						End If
					Next

					objPrehliadka.Zadanie = lNazovPrehliadky
					objPrehliadka.Zariadenie = oZariadenie2
					objPrehliadka.Organizacia = oZariadenie2.Organizacia
					objPrehliadka.Prevadzka = oZariadenie2.Prevadzka
					' With a previous dated inspection the due date counts from it; otherwise from
					' the production date or the commissioning date, as the code-list definition's
					' GenerujPodla selects.
					If DatumPoslPr <> Nothing Then
						objPrehliadka.Termin = PridajIntervalPodlaMierky(DatumPoslPr, lInterval, lMierka)
					Else
						If objPrehliadka.DefiniciaPrehliadky.Definicia.GenerujPodla = EnumGenerujPodla.výroby Then
							lDatumVyroby = Zaznam.DatumVyroby
							objPrehliadka.Termin = PridajIntervalPodlaMierky(lDatumVyroby, lInterval, lMierka)
						Else
							lDatumZaradenia = Zaznam.DatumZaradenia
							objPrehliadka.Termin = PridajIntervalPodlaMierky(lDatumZaradenia, lInterval, lMierka)
						End If
					End If

					' nastvenia pripomieniek a kalendara
					With CType(oZariadenie2.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel
						Dim lPriprPr As Boolean = .UtzPrehliadkyPripomienky
						Dim lPocDni As Integer = .UtzPrehliadkyPripPocDniPred

						If lPriprPr Then
							objPrehliadka.JePripomienka = lPriprPr
							objPrehliadka.Pripomienka = lNazovPrehliadky
							' The reminder is set that many days before the due date, so a due day
							' 15 with 7 days gives day 8; zero or fewer days leaves the reminder
							' date unset.
							If lPocDni > 0 Then
								lPocDni = lPocDni * -1
								objPrehliadka.PripomienkaTermin = objPrehliadka.Termin.AddDays(lPocDni)
							End If
						End If

						If .UtzPrehliadkyVKalendari Then
							objPrehliadka.Kalendar = True
							objPrehliadka.CelyDen = True
						End If
					End With

					' The new inspection is added to the device's collection and the whole device
					' session is committed, including the status copied back above.
					Zaznam.Prehliadky.Add(objPrehliadka)
					Zaznam.Save()
					Zaznam.Session.CommitChanges()
				End If
			End If
		End If

		Return objPrehliadka
	End Function
End Class
