' Loads reference tables for revision and training records from XML files into the database
' through XPO units of work. Each public routine opens its own unit of work and loads one file. It
' walks the child elements of the root and looks each record up by a key before creating it, so
' running a routine again on the same file adds only the records that are still missing. Some
' tables depend on others being filled first: cable records need cable kinds by code, defect kinds
' need stored report categories, and the electrical training import first calls the routine that
' sets up the basic and repeat training kinds.
Imports System.Data.SqlClient
Imports System.Web
Imports System.Windows.Forms
Imports System.Xml
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraPrinting.Native
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkcieVtz

	'Naplni Ciselnik skoleni VTZ pre elektriku
	Public Shared Sub NaplnCiselnikSkoleniaElektricke(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
		' Creates the electrical VTZ training definition, or reuses an existing one. It then makes
		' sure the basic and repeat training kinds are linked to that definition, and adds one
		' training group per XML element, keyed by code, name and definition.
		Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xmlRoot As XmlDocument = New XmlDocument()
		Dim xmlColl As XmlNodeList
		Dim lTypElektricke As Object
		Dim lTypVzt As tCisDefiniciaSkolenia
		Dim lTypSkupina As tCisDefSkoleniaSkupina
		Dim DruhVtz As EnumDruhVTZ = EnumDruhVTZ.Elektrické

		' The lookup uses only the VTZ kind, so any stored definition of kind Elektrické is reused
		' whatever its name or abbreviation. A new name is built from the lower-cased enum text,
		' giving "... pre elektrické zariadenia".
		lTypElektricke = Uow.FindObject(GetType(tCisDefiniciaSkolenia), CriteriaOperator.Parse("DruhVtz = ?", DruhVtz))
		If lTypElektricke Is Nothing Then
			lTypVzt = New tCisDefiniciaSkolenia(Uow)
			lTypVzt.SkolenieVtz = True
			lTypVzt.Nazov = "Školenie revíznych technikov VTZ pre " & DruhVtz.ToString.ToLower & " zariadenia"
			lTypVzt.DruhVtz = DruhVtz
			lTypVzt.Skratka = "VTZ-EZ"
			lTypVzt.Save()
			' The definition is committed before the training kinds and groups are created,
			' because the kind links refer to it and the groups are searched by its Oid.
			Uow.CommitChanges()
		Else
			lTypVzt = lTypElektricke
		End If

		'Tu by sme mali vytvoriť/otvoriť základné Druhy Skolenia
		VytvorNajdiZakladneDruhySkoleni(Uow, lTypVzt)

		' The file is read only after the definition and training kinds are stored, so a missing
		' or malformed file still leaves them in the database.
		xmlRoot.Load(FileNameX)
		xmlColl = xmlRoot.DocumentElement.ChildNodes
		Dim xmlNodeX As XmlNode
		For Each xmlNodeX In xmlColl
			' Elements without child elements, and comment nodes, have no child nodes and are
			' skipped. An element that has children but lacks Kod or Nazov makes the indexer
			' return Nothing, and the InnerXml access then throws.
			If xmlNodeX.ChildNodes.Count = 0 Then
				Continue For
			End If
			' Matching is on the exact Kod and Nazov text, so a group whose name changed in the
			' file is added as a new group beside the old one rather than renamed.
			lTypSkupina = Uow.FindObject(Of tCisDefSkoleniaSkupina)(CriteriaOperator.Parse("Kod = ? AND Nazov = ? AND DefiniciaSkolenia = ?", xmlNodeX("Kod").InnerXml, xmlNodeX("Nazov").InnerXml, lTypVzt.Oid))
			If lTypSkupina Is Nothing Then
				lTypSkupina = New tCisDefSkoleniaSkupina(Uow)
				lTypSkupina.Kod = xmlNodeX("Kod").InnerXml
				' InnerXml keeps markup, so a name containing an entity such as &amp; is
				' stored escaped, exactly as it appears in the file.
				lTypSkupina.Nazov = xmlNodeX("Nazov").InnerXml
				lTypSkupina.DefiniciaSkolenia = lTypVzt
				lTypSkupina.Save()
				' Each new group is committed on its own, so an exception on a later element
				' leaves the earlier groups stored.
				Uow.CommitChanges()
			End If
		Next

	End Sub


	'Tu by sme mali vytvoriť/otvoriť základné Druhy Skolenia
	Public Shared Sub VytvorNajdiZakladneDruhySkoleni(ByVal UowSkol As UnitOfWorkEcoSun, ByVal definiciaSkol As tCisDefiniciaSkolenia)

		' Builds a fixed training scheme for the given definition: a "Základné školenie" kind
		' linked with interval 0, an "Opakované školenie" kind linked with interval 60, and a
		' replacement record tying the repeat kind to the basic kind. The two kinds and the
		' replacement record are found by name or kind pair alone, so they are shared by every
		' definition. Only the interval links are made per definition.
		Dim DefSkolSkupPrve As tDruhSkolenia
		Dim DefSkolSkupOpak As tDruhSkolenia
		Dim DefSkolPrve As tCisDefSkoleniaDruh
		Dim DefSkolOpak As tCisDefSkoleniaDruh
		Dim DefNahradenieSkol As tNahradeniaSkoleni
		Dim lDruhSkolenia As Object
		Dim lDefSkolenia As Object
		Dim lDefNahradenie As Object

		'Najdi Druh skolenia pre prve skolenie ak neexistuje vytvor ho
		lDruhSkolenia = UowSkol.FindObject(GetType(tDruhSkolenia), CriteriaOperator.Parse("Nazov = ?", "Základné školenie"))
		' An existing basic kind is reused unchanged. NeuvadzatDatNaslSkol is set to True only
		' when the kind is created here.
		If lDruhSkolenia Is Nothing Then
			DefSkolSkupPrve = New tDruhSkolenia(UowSkol)
			DefSkolSkupPrve.Nazov = "Základné školenie"
			DefSkolSkupPrve.NeuvadzatDatNaslSkol = True
			DefSkolSkupPrve.SaveAndCommit()
		Else
			DefSkolSkupPrve = lDruhSkolenia
		End If

		'Naplnime nadradene skolenie
		'Existuje definicia skolenia pre Dratifikovanu Osobu s Druhom skolenia 'Základne'?
		lDefSkolenia = UowSkol.FindObject(GetType(tCisDefSkoleniaDruh), CriteriaOperator.Parse("DefiniciaSkolenia = ? And DruhSkolenia = ?", definiciaSkol, DefSkolSkupPrve))
		' The interval 0 is written only when the link is created; an existing link keeps whatever
		' interval it already has.
		If lDefSkolenia Is Nothing Then
			DefSkolPrve = New tCisDefSkoleniaDruh(UowSkol)
			DefSkolPrve.DefiniciaSkolenia = definiciaSkol
			DefSkolPrve.DruhSkolenia = DefSkolSkupPrve
			DefSkolPrve.Interval = 0
			DefSkolPrve.SaveAndCommit()
		End If

		'Druhe skolenie a definicia 'opakovane
		'Najdi Druh skolenia pre opakovane skolenie ak neexistuje, vytvor ho
		lDruhSkolenia = UowSkol.FindObject(GetType(tDruhSkolenia), CriteriaOperator.Parse("Nazov = ?", "Opakované školenie"))
		If lDruhSkolenia Is Nothing Then
			DefSkolSkupOpak = New tDruhSkolenia(UowSkol)
			DefSkolSkupOpak.Nazov = "Opakované školenie"
			DefSkolSkupOpak.NeuvadzatDatNaslSkol = False
			DefSkolSkupOpak.SaveAndCommit()
		Else
			DefSkolSkupOpak = lDruhSkolenia
		End If

		'Napln nahradenie 'povinne skolenie'
		lDefNahradenie = UowSkol.FindObject(GetType(tNahradeniaSkoleni), CriteriaOperator.Parse("NahradeneSkolenie = ? And NadradeneSkolenie = ?", DefSkolSkupOpak, DefSkolSkupPrve))
		If lDefNahradenie Is Nothing Then
			DefNahradenieSkol = New tNahradeniaSkoleni(UowSkol)
			DefNahradenieSkol.NahradeneSkolenie = DefSkolSkupOpak
			DefNahradenieSkol.NadradeneSkolenie = DefSkolSkupPrve
			DefNahradenieSkol.NahradzaDatPoslSkol = False
			DefNahradenieSkol.NahradzaDatNaslSkol = True
			DefNahradenieSkol.SaveAndCommit()
		Else
			DefNahradenieSkol = lDefNahradenie
		End If
		'Naplnime podradene opakovane skolenie
		'Existuje definicia skolenia pre Dratifikovanu Osobu s Druhom skolenia 'Opakovane'?
		lDefSkolenia = UowSkol.FindObject(GetType(tCisDefSkoleniaDruh), CriteriaOperator.Parse("DefiniciaSkolenia = ? And DruhSkolenia = ?", definiciaSkol, DefSkolSkupOpak))
		' The repeat link with interval 60 comes last because it needs both the definition and the
		' repeat kind, which the earlier commits have already stored.
		If lDefSkolenia Is Nothing Then
			DefSkolOpak = New tCisDefSkoleniaDruh(UowSkol)
			DefSkolOpak.DefiniciaSkolenia = definiciaSkol
			DefSkolOpak.DruhSkolenia = DefSkolSkupOpak
			DefSkolOpak.Interval = 60
			DefSkolOpak.Save()
			UowSkol.CommitChanges()
		End If

	End Sub

	'Naplni Ciselnik Druh Technickeho Parametra
	Public Shared Sub NaplnDruhTechnickehoParametra(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
		' Each element must hold DruhVTZ and DruhTechnickehoParametra, plus TypElektricke when the
		' kind is Elektrické. The record is keyed by name together with the VTZ kind, so the same
		' name may exist once per kind.
		Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xmlRoot As XmlDocument = New XmlDocument()
		Dim xmlColl As XmlNodeList
		Dim xmlNodeX As XmlNode
		Dim vDruhVTZ As EnumDruhVTZ
		Dim vNazov As String
		Dim TechnickyParamter As tDruhTechnickehoParametra


		xmlRoot.Load(FileNameX)
		xmlColl = xmlRoot.DocumentElement.ChildNodes
		For Each xmlNodeX In xmlColl
			If xmlNodeX.ChildNodes.Count = 0 Then
				Continue For
			End If
			' Assigning the element text to the enum uses the Visual Basic numeric conversion, so
			' DruhVTZ has to hold the enum's number, for example "1", not its name. Text that is
			' not a number throws.
			vDruhVTZ = xmlNodeX("DruhVTZ").InnerXml
			vNazov = xmlNodeX("DruhTechnickehoParametra").InnerXml
			TechnickyParamter = Uow.FindObject(Of tDruhTechnickehoParametra)(CriteriaOperator.Parse("Nazov = ? AND DruhVtz = ?", vNazov, vDruhVTZ))
			If TechnickyParamter Is Nothing Then
				TechnickyParamter = New tDruhTechnickehoParametra(Uow)
				TechnickyParamter.DruhVtz = vDruhVTZ
				If vDruhVTZ = EnumDruhVTZ.Elektrické Then
					TechnickyParamter.TypZariadeniaElektricke = xmlNodeX("TypElektricke").InnerXml
				End If
				TechnickyParamter.Nazov = xmlNodeX("DruhTechnickehoParametra").InnerXml
			End If
			' Save and commit run for every element, including ones that were found and left
			' unchanged.
			TechnickyParamter.Save()
			Uow.CommitChanges()
		Next
	End Sub

	'Naplni Ciselnik Druh Zariadenia
	Public Shared Sub NaplnDruhZariadenia(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
		' Finds a record by Popis alone across tDruhZariadenia. For a missing one, the DruhVTZ
		' value chooses which class is created.
		Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xmlRoot As XmlDocument = New XmlDocument()
		Dim xmlColl As XmlNodeList
		Dim xmlNodeX As XmlNode
		Dim vDruhVTZ As EnumDruhVTZ
		Dim vNazov As String
		Dim DruhZariadeniaEl As tDruhZariadenia
		' ChangeX is raised when any element was missing. The single commit after the loop then
		' stores all new objects together, so an exception inside the loop leaves none of them in
		' the database.
		Dim ChangeX As Boolean = False

		xmlRoot.Load(FileNameX)
		xmlColl = xmlRoot.DocumentElement.ChildNodes
		For Each xmlNodeX In xmlColl
			If xmlNodeX.ChildNodes.Count = 0 Then
				Continue For
			End If
			vDruhVTZ = xmlNodeX("DruhVTZ").InnerXml
			vNazov = xmlNodeX("DruhZariadenia").InnerXml
			DruhZariadeniaEl = Uow.FindObject(Of tDruhZariadenia)(CriteriaOperator.Parse("Popis = ?", vNazov))
			If DruhZariadeniaEl Is Nothing Then

				ChangeX = True
				' Each branch creates the class matching the VTZ kind. For Nadrz no object is
				' created, and any value not listed falls to the plain tDruhZariadenia.
				Select Case vDruhVTZ
					Case EnumDruhVTZ.Dráha
						Dim zarizeni As New tDruhZariadeniaDraha(Uow)
						zarizeni.Popis = xmlNodeX("DruhZariadenia").InnerXml
					Case EnumDruhVTZ.Elektrické
						Dim zarizeni As New tDruhZariadenia(Uow)
						zarizeni.Popis = xmlNodeX("DruhZariadenia").InnerXml
						DruhZariadeniaEl = zarizeni
					Case EnumDruhVTZ.Hydrant
						Dim zarizeni As New tDruhZariadeniaHydrant(Uow)
						zarizeni.Popis = xmlNodeX("DruhZariadenia").InnerXml
					Case EnumDruhVTZ.Nezaradené
						Dim zarizeni As New tDruhZariadeniaNezaradene(Uow)
						zarizeni.Popis = xmlNodeX("DruhZariadenia").InnerXml
					Case EnumDruhVTZ.PHP
						Dim zarizeni As New tDruhZariadeniaPHP(Uow)
						zarizeni.Popis = xmlNodeX("DruhZariadenia").InnerXml
					Case EnumDruhVTZ.Plynové
						Dim zarizeni As New tDruhZariadeniaPlynove(Uow)
						zarizeni.Popis = xmlNodeX("DruhZariadenia").InnerXml
					Case EnumDruhVTZ.Tlakové
						Dim zarizeni As New tDruhZariadeniaTlakove(Uow)
						zarizeni.Popis = xmlNodeX("DruhZariadenia").InnerXml
					Case EnumDruhVTZ.Uzavery
						Dim zarizeni As New tDruhZariadeniaUzavery(Uow)
						zarizeni.Popis = xmlNodeX("DruhZariadenia").InnerXml
					Case EnumDruhVTZ.Nadrz
					Case EnumDruhVTZ.Zdvíhacie
						Dim zarizeni As New tDruhZariadeniaZdvihacie(Uow)
						zarizeni.Popis = xmlNodeX("DruhZariadenia").InnerXml
					Case EnumDruhVTZ.Kalibrácia
						Dim zarizeni As New tDruhZariadeniaKalibracia(Uow)
						zarizeni.Popis = xmlNodeX("DruhZariadenia").InnerXml
					Case Else
						DruhZariadeniaEl = New tDruhZariadenia(Uow)
						DruhZariadeniaEl.Popis = xmlNodeX("DruhZariadenia").InnerXml
				End Select
			End If
		Next

		If ChangeX Then
			Uow.CommitChanges()
		End If

	End Sub

	''' <summary>
	''' Follows the same shape as the technical parameter import. Elements need DruhVTZ and
	''' DruhMerania, plus TypElektricke for electrical kinds, and name together with kind form the
	''' key.
	''' </summary>
	Public Shared Sub NaplnDruhMerania(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
		Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xmlRoot As XmlDocument = New XmlDocument()
		Dim xmlColl As XmlNodeList
		Dim xmlNodeX As XmlNode
		Dim vDruhVTZ As EnumDruhVTZ
		Dim vNazov As String
		Dim DruhMerania As tDruhMerania

		xmlRoot.Load(FileNameX)
		xmlColl = xmlRoot.DocumentElement.ChildNodes
		For Each xmlNodeX In xmlColl
			If xmlNodeX.ChildNodes.Count = 0 Then
				Continue For
			End If
			vDruhVTZ = xmlNodeX("DruhVTZ").InnerXml
			vNazov = xmlNodeX("DruhMerania").InnerXml
			DruhMerania = Uow.FindObject(Of tDruhMerania)(CriteriaOperator.Parse("Nazov = ? AND DruhVtz = ?", vNazov, vDruhVTZ))
			If DruhMerania Is Nothing Then
				DruhMerania = New tDruhMerania(Uow)
				DruhMerania.DruhVtz = vDruhVTZ
				If vDruhVTZ = EnumDruhVTZ.Elektrické Then
					DruhMerania.TypZariadeniaElektricke = xmlNodeX("TypElektricke").InnerXml
				End If
				DruhMerania.Nazov = xmlNodeX("DruhMerania").InnerXml
			End If
			' Save and commit run for every element, whether the measurement kind was found or
			' just created.
			DruhMerania.Save()
			Uow.CommitChanges()
		Next
	End Sub

	'Naplni Ciselnik Druh Polozky Rozvadzaca
	Public Shared Sub NaplnDruhPolozkyRozvadzaca(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
		' Keyed by Nazov alone. The unit of work is committed right after each new record, so a
		' name repeated later in the file is found and not added twice.
		Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xmlRoot As XmlDocument = New XmlDocument()
		Dim xmlColl As XmlNodeList
		Dim xmlNodeX As XmlNode
		Dim vNazov As String
		Dim DruhPolozkyRozvadzaca As tDruhPolozkyRozvadzaca

		xmlRoot.Load(FileNameX)
		xmlColl = xmlRoot.DocumentElement.ChildNodes
		For Each xmlNodeX In xmlColl
			If xmlNodeX.ChildNodes.Count = 0 Then
				Continue For
			End If
			vNazov = xmlNodeX("Nazov").InnerXml
			DruhPolozkyRozvadzaca = Uow.FindObject(Of tDruhPolozkyRozvadzaca)(CriteriaOperator.Parse("Nazov = ?", vNazov))
			If DruhPolozkyRozvadzaca Is Nothing Then
				DruhPolozkyRozvadzaca = New tDruhPolozkyRozvadzaca(Uow)
				DruhPolozkyRozvadzaca.Nazov = xmlNodeX("Nazov").InnerXml
				Uow.CommitChanges()
			End If
		Next
	End Sub

	''' <summary>
	''' Naplni Druhy Istenia Rozvadzaca
	''' </summary>
	Public Shared Sub NaplnDruhIstenia(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
		' Uses the same Nazov-keyed pattern as the distribution item kinds, with an immediate
		' commit for each new protection kind.
		Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xmlRoot As XmlDocument = New XmlDocument()
		Dim xmlColl As XmlNodeList
		Dim xmlNodeX As XmlNode

		Dim vNazov As String
		Dim DruhIstenia As tDruhIstenia

		xmlRoot.Load(FileNameX)
		xmlColl = xmlRoot.DocumentElement.ChildNodes
		For Each xmlNodeX In xmlColl
			If xmlNodeX.ChildNodes.Count = 0 Then
				Continue For
			End If
			vNazov = xmlNodeX("Nazov").InnerXml
			DruhIstenia = Uow.FindObject(Of tDruhIstenia)(CriteriaOperator.Parse("Nazov = ?", vNazov))
			If DruhIstenia Is Nothing Then
				DruhIstenia = New tDruhIstenia(Uow)
				DruhIstenia.Nazov = xmlNodeX("Nazov").InnerXml
				Uow.CommitChanges()
			End If
		Next
	End Sub


	''' <summary>
	''' Naplni Druhy Vypinacej Charakteristiky
	''' </summary>
	Public Shared Sub NaplnDruhVypinacejCharakteristiky(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
		' Uses the same Nazov-keyed pattern, with an immediate commit for each new tripping
		' characteristic.
		Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xmlRoot As XmlDocument = New XmlDocument()
		Dim xmlColl As XmlNodeList
		Dim xmlNodeX As XmlNode

		Dim vNazov As String
		Dim DruhVypinaceprojCharak As tDruhVypinacejCharakteristiky

		xmlRoot.Load(FileNameX)
		xmlColl = xmlRoot.DocumentElement.ChildNodes
		For Each xmlNodeX In xmlColl
			If xmlNodeX.ChildNodes.Count = 0 Then
				Continue For
			End If
			vNazov = xmlNodeX("Nazov").InnerXml
			DruhVypinaceprojCharak = Uow.FindObject(Of tDruhVypinacejCharakteristiky)(CriteriaOperator.Parse("Nazov = ?", vNazov))
			If DruhVypinaceprojCharak Is Nothing Then
				DruhVypinaceprojCharak = New tDruhVypinacejCharakteristiky(Uow)
				DruhVypinaceprojCharak.Nazov = xmlNodeX("Nazov").InnerXml
				Uow.CommitChanges()
			End If
		Next
	End Sub


	''' <summary>
	''' Naklni Dru Kabla Rozvadzaca
	''' </summary>
	Public Shared Sub NaplnDruhKabla(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
		' Cable kinds are keyed by Kod. PrierezKabla and DruhIzolacie are read only when a kind is
		' created, so changing them in the file has no effect on a stored kind.
		Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xmlRoot As XmlDocument = New XmlDocument()
		Dim xmlColl As XmlNodeList
		Dim xmlNodeX As XmlNode
		Dim lKod As String
		Dim Kabel As tDruhKablaRozvadzaca

		xmlRoot.Load(FileNameX)
		xmlColl = xmlRoot.DocumentElement.ChildNodes
		For Each xmlNodeX In xmlColl
			If xmlNodeX.ChildNodes.Count = 0 Then
				Continue For
			End If
			lKod = xmlNodeX("Kod").InnerXml
			Kabel = Uow.FindObject(Of tDruhKablaRozvadzaca)(CriteriaOperator.Parse("Kod = ?", lKod))
			If Kabel Is Nothing Then
				Kabel = New tDruhKablaRozvadzaca(Uow)
				Kabel.Kod = xmlNodeX("Kod").InnerXml
				Kabel.PrierezKabla = xmlNodeX("PrierezKabla").InnerXml
				Kabel.DruhIzolacie = xmlNodeX("DruhIzolacie").InnerXml
				Kabel.SaveAndCommit()
			End If
		Next

	End Sub

	'Nalpni Kabel Rozvadzaca
	Public Shared Sub NaplnKabelRozvadzaca(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
		' Depends on NaplnDruhKabla having run first. An element whose DruhKabla code has no
		' stored kind is skipped without an error.
		Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xmlRoot As XmlDocument = New XmlDocument()
		Dim xmlColl As XmlNodeList
		Dim xmlNodeX As XmlNode
		Dim Kabel As tKabelRozvadzaca
		Dim DruhKabla As tDruhKablaRozvadzaca
		Dim lKod As String
		Dim lDruhVodica As EnumDruhVodica

		xmlRoot.Load(FileNameX)
		xmlColl = xmlRoot.DocumentElement.ChildNodes
		For Each xmlNodeX In xmlColl
			If xmlNodeX.ChildNodes.Count = 0 Then
				Continue For
			End If
			lKod = xmlNodeX("DruhKabla").InnerXml
			DruhKabla = Uow.FindObject(Of tDruhKablaRozvadzaca)(CriteriaOperator.Parse("Kod = ?", lKod))
			If DruhKabla Is Nothing Then
				Continue For
			End If
			lDruhVodica = xmlNodeX("DruhVodica").InnerXml
			' The key is cable kind, conductor kind, wire count and wire diameter. CInt and CDec
			' parse with the current culture, so the decimal separator in PriemerDrotu must match
			' the culture the import runs under.
			Kabel = Uow.FindObject(Of tKabelRozvadzaca)(CriteriaOperator.Parse("DruhKablaRozvadzaca = ? AND DruhVodica = ? AND PocetDrotov = ? AND PriemerDrotu = ?", DruhKabla, lDruhVodica, CInt(xmlNodeX("PocetDrotov").InnerXml), CDec(xmlNodeX("PriemerDrotu").InnerXml)))
			If Kabel Is Nothing Then
				Kabel = New tKabelRozvadzaca(Uow)
				Kabel.DruhKablaRozvadzaca = DruhKabla
				Kabel.DruhVodica = lDruhVodica
				Kabel.PocetDrotov = xmlNodeX("PocetDrotov").InnerXml
				Kabel.PriemerDrotu = xmlNodeX("PriemerDrotu").InnerXml
				Kabel.SaveAndCommit()
			End If
		Next
	End Sub

	Public Shared Sub NaplnIstenieRozvadzaca(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
		Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xmlRoot As XmlDocument = New XmlDocument()
		Dim xmlColl As XmlNodeList
		Dim xmlNodeX As XmlNode
		Dim EntityIstenie As tIstenieRozvadzaca
		Dim Vyrobca As tCisVyrobca

		xmlRoot.Load(FileNameX)
		xmlColl = xmlRoot.DocumentElement.ChildNodes
		For Each xmlNodeX In xmlColl
			If xmlNodeX.ChildNodes.Count = 0 Then
				Continue For
			End If
			Dim vyrobcaX As String = xmlNodeX("Vyrobca").InnerXml
			' Elements with an empty manufacturer are skipped entirely, so no protection device is
			' stored for them.
			If String.IsNullOrEmpty(vyrobcaX) Then
				Continue For
			End If
			Vyrobca = Uow.FindObject(Of tCisVyrobca)(CriteriaOperator.Parse("Nazov = ?", vyrobcaX))
			If Vyrobca Is Nothing Then
				Vyrobca = New tCisVyrobca(Uow)
				Vyrobca.Nazov = vyrobcaX
				' A new manufacturer gets its abbreviation from this table, and any other name is
				' upper-cased, so "abc" becomes "ABC". A stored manufacturer keeps its existing
				' abbreviation.
				Select Case vyrobcaX
					Case "Doepke"
						Vyrobca.Skratka = "DOE"
					Case "Siemens"
						Vyrobca.Skratka = "SIEM"
					Case Else
						Vyrobca.Skratka = vyrobcaX.ToUpper()
				End Select
				Vyrobca.SaveAndCommit()
			End If

			Dim lTypIstenia As EnumTypIstenia
			Dim lVypinaciaCharakteristika As EnumVypinaciaCharakteristika

			lTypIstenia = xmlNodeX("TypIstenia").InnerXml
			lVypinaciaCharakteristika = xmlNodeX("VypinaciaCharakteristika").InnerXml
			' For the residual current type, RozdielovyPrud is part of the key, so two devices
			' differing only in it are stored separately. For other types that element is never
			' read.
			If lTypIstenia = EnumTypIstenia.Prúdový_chránič Then
				EntityIstenie = Uow.FindObject(Of tIstenieRozvadzaca)(CriteriaOperator.Parse("TypIstenia = ? AND Vyrobca = ? AND VypinaciaCharakteristika = ? AND MenovityPrud = ? AND PocetPolov = ? AND RozdielovyPrud = ?", lTypIstenia, Vyrobca, lVypinaciaCharakteristika, CDec(xmlNodeX("MenovityPrud").InnerXml), CInt(xmlNodeX("PocetPolov").InnerXml), CDec(xmlNodeX("RozdielovyPrud").InnerXml)))
			Else
				EntityIstenie = Uow.FindObject(Of tIstenieRozvadzaca)(CriteriaOperator.Parse("TypIstenia = ? AND Vyrobca = ? AND VypinaciaCharakteristika = ? AND MenovityPrud = ? AND PocetPolov = ?", lTypIstenia, Vyrobca, lVypinaciaCharakteristika, CDec(xmlNodeX("MenovityPrud").InnerXml), CInt(xmlNodeX("PocetPolov").InnerXml)))
			End If
			If EntityIstenie Is Nothing Then
				EntityIstenie = New tIstenieRozvadzaca(Uow)

				EntityIstenie.TypIstenia = lTypIstenia
				EntityIstenie.Vyrobca = Vyrobca
				EntityIstenie.VypinaciaCharakteristika = lVypinaciaCharakteristika
				EntityIstenie.MenovityPrud = xmlNodeX("MenovityPrud").InnerXml
				EntityIstenie.PocetPolov = xmlNodeX("PocetPolov").InnerXml
				If lTypIstenia = EnumTypIstenia.Prúdový_chránič Then
					EntityIstenie.RozdielovyPrud = xmlNodeX("RozdielovyPrud").InnerXml
				End If
				EntityIstenie.SaveAndCommit()
			End If
		Next
	End Sub

	''' <summary>
	''' Each defect is attached to a report category that must already exist with the same name and
	''' VTZ kind. Elements whose category is not found are skipped.
	''' </summary>
	Public Shared Sub NaplnDruhNedostatku(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
		Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xmlRoot As XmlDocument = New XmlDocument()
		Dim xmlColl As XmlNodeList
		Dim xmlNodeX As XmlNode
		Dim vKategReviznejSpravy As tCisKategoriaReviznejSpravy
		Dim DruhNedostatku As tDruhNedostatku

		xmlRoot.Load(FileNameX)
		xmlColl = xmlRoot.DocumentElement.ChildNodes
		For Each xmlNodeX In xmlColl
			If xmlNodeX.ChildNodes.Count = 0 Then
				Continue For
			End If

			vKategReviznejSpravy = Uow.FindObject(Of tCisKategoriaReviznejSpravy)(CriteriaOperator.Parse("Nazov = ? AND DruhVtz = ?", xmlNodeX("KategReviznejSpravy").InnerXml, CType(xmlNodeX("DruhVTZ").InnerXml, EnumDruhVTZ)))
			If vKategReviznejSpravy IsNot Nothing Then


				' The key is code, VTZ kind and category Oid, so the same defect code can appear
				' under several categories.
				DruhNedostatku = Uow.FindObject(Of tDruhNedostatku)(CriteriaOperator.Parse("KodNedostatku = ? AND DruhVtz = ? AND KategReviznejSpravy = ?", xmlNodeX("KodNedostatku").InnerXml, CType(xmlNodeX("DruhVTZ").InnerXml, EnumDruhVTZ), vKategReviznejSpravy.Oid))
				If DruhNedostatku Is Nothing Then
					DruhNedostatku = New tDruhNedostatku(Uow)
					DruhNedostatku.DruhVtz = xmlNodeX("DruhVTZ").InnerXml
					DruhNedostatku.KategReviznejSpravy = vKategReviznejSpravy
					DruhNedostatku.KodNedostatku = xmlNodeX("KodNedostatku").InnerXml
					DruhNedostatku.PopisNedostatku = xmlNodeX("TextNedostatku").InnerXml
					' New defect kinds get fixed defaults rather than values from the file:
					' TypTerminuOdstranenia 2, 30 days and severity Nie_je_schopné_prevádzky.
					' Stored defect kinds are never updated.
					DruhNedostatku.TypTerminuOdstranenia = 2
					DruhNedostatku.DniNaOdstranenie = 30
					DruhNedostatku.ZavaznostNedostatku = enumZavaznostNedostatku.Nie_je_schopné_prevádzky
					DruhNedostatku.Save()
					Uow.CommitChanges()
				End If
			End If
		Next

	End Sub

	''' <summary>
	''' Reads children by position: the first child is the code used as key and the second is the
	''' name. Element names inside a record are ignored, so their order in the file matters.
	''' </summary>
	Public Shared Sub NaplnOvladanieV3(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
		Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xmlRoot As XmlDocument = New XmlDocument()
		Dim xmlColl As XmlNodeList
		Dim xmlNodeX As XmlNode
		Dim Ovladanie As tOvladanie

		xmlRoot.Load(FileNameX)
		xmlColl = xmlRoot.DocumentElement.ChildNodes
		For Each xmlNodeX In xmlColl
			If xmlNodeX.ChildNodes.Count = 0 Then
				Continue For
			End If
			Ovladanie = Uow.FindObject(Of tOvladanie)(CriteriaOperator.Parse("Kod = ?", xmlNodeX.ChildNodes(0).InnerXml))
			If Ovladanie Is Nothing Then
				Ovladanie = New tOvladanie(Uow) With {.Kod = xmlNodeX.ChildNodes(0).InnerXml, .Nazov = xmlNodeX.ChildNodes(1).InnerXml}
				Ovladanie.Save()
				Uow.CommitChanges()
			End If
		Next
	End Sub

	''' <summary>
	''' Uses the same positional layout as NaplnOvladanieV3, with the first child as code and the
	''' second as name, here for drive kinds.
	''' </summary>
	Public Shared Sub NaplnDruhyPohonovV3(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
		Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xmlRoot As XmlDocument = New XmlDocument()
		Dim xmlColl As XmlNodeList
		Dim xmlNodeX As XmlNode
		Dim DruhPohonu As tDruhPohonu

		xmlRoot.Load(FileNameX)
		xmlColl = xmlRoot.DocumentElement.ChildNodes
		For Each xmlNodeX In xmlColl
			If xmlNodeX.ChildNodes.Count = 0 Then
				Continue For
			End If
			DruhPohonu = Uow.FindObject(Of tDruhPohonu)(CriteriaOperator.Parse("Kod = ?", xmlNodeX.ChildNodes(0).InnerXml))
			If DruhPohonu Is Nothing Then
				DruhPohonu = New tDruhPohonu(Uow) With {.Kod = xmlNodeX.ChildNodes(0).InnerXml, .Nazov = xmlNodeX.ChildNodes(1).InnerXml}
				DruhPohonu.Save()
				Uow.CommitChanges()
			End If
		Next
	End Sub

End Class
