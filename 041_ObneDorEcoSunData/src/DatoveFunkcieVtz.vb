' Fills the VTZ code lists from default XML data files, with the kind of run chosen by an
' eRocneKonverzie value. ImportCiselnikovVTZ is the entry point and hands off to
' VytvorCiselnikyVTZ unless the run is an update. VytvorCiselnikyVTZ first handles module
' permissions on the global settings record through its own unit of work. Then, for each list, it
' resolves a file path with DajDefDataXml and calls the matching fill routine only when that file
' exists. The order of steps matters: each equipment kind gets its groups before its inspection
' definitions, electrical groups are renamed and recoded before their files are read, and report
' categories are built after the groups. The global layout setting TypVzhladuVTZ decides which
' drive, control and deficiency lists are loaded.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class DatoveFunkcieVtz

#Region "ImportCiselnikov"
	''' <summary>
	''' Import ciselnikov
	''' </summary>
	Public Shared Sub ImportCiselnikovVTZ(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
		' Only the Aktualizuj value skips the work. Passing Aktualizuj returns at once and writes
		' nothing, while any other eRocneKonverzie value rebuilds the lists through
		' VytvorCiselnikyVTZ.
		If lenRocne <> eRocneKonverzie.Aktualizuj Then
			' The same lenRocne value is passed on unchanged, so VytvorCiselnikyVTZ can also be
			' called directly without going through this check.
			VytvorCiselnikyVTZ(lAplikaciaData, lenRocne)
		End If
	End Sub
	''' <summary>
	''' Povolenia modulov
	''' </summary>
	Private Shared Sub PovoleniaVTZModulov(lAplikaciaData As AplikaciaData, uow As UnitOfWorkEcoSun)

		'Kvoli zmene podpory VTZ po roku 2024
		Dim lstNastaveniaGlobal = New XPCollectionSun(Of tNastaveniaEcoSunGlobal)(uow)
		' The global settings collection is loaded through the caller's unit of work. When it is
		' empty, nothing is validated or committed, so a database without a global settings record
		' passes through unchanged.
		If lstNastaveniaGlobal.Count <> 0 Then
			' Only the first record is used, and any further global settings records are left as
			' they are.
			Dim lNasGlobal = lstNastaveniaGlobal(0)
			' The record's validator is cast to tNastaveniaEcoSunGlobalValidator, which throws
			' InvalidCastException if it is any other type. VTZPovolenia receives the record
			' itself.
			CType(lNasGlobal.Validator, tNastaveniaEcoSunGlobalValidator).VTZPovolenia(lNasGlobal)
			' Committing here saves whatever VTZPovolenia changed in this unit of work before any
			' list is filled, since the fill routines below receive only lAplikaciaData and not
			' this unit of work.
			uow.CommitChanges()
		End If
	End Sub
	''' <summary>
	''' Vytvori ciselniky
	''' </summary>
	Public Shared Sub VytvorCiselnikyVTZ(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
		' This unit of work is passed only to the permission step; no later routine in this method
		' is given it.
		Dim uow As New UnitOfWorkEcoSun(lAplikaciaData)
		Dim cesta As String = ""

		' Permissions are handled and committed before any XML file is looked up, so they take
		' effect even if every data file below is missing.
		Call PovoleniaVTZModulov(lAplikaciaData, uow)
		' Each list follows the same pattern. DajDefDataXml builds the path from a data name, the
		' eddSuDefDataTyp directory kind and the xml extension, and the fill routine runs only
		' when FileExists confirms the file. A missing file skips just that one list, without an
		' error, and the run goes on.
		cesta = lAplikaciaData.DajDefDataXml("DruhyPrehliadok", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhPrehliadky(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("SkupinySkoleni", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnCiselnikSkoleniaElektricke(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("MernaJednotkaVTZ", EnumDefDir.eddSuDefDataTyp, "xml")
		' Measurement units are loaded before the technical parameter and measurement lists that
		' follow.
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnCiselnikMernaJednotka(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("DruhyTechnickychParametrov", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhTechnickehoParametra(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("DefinicieTechnickychParametrov", EnumDefDir.eddSuDefDataTyp, "xml")
		' Technical parameter kinds are filled before technical parameter definitions, and
		' measurement kinds are likewise filled before measurement definitions below.
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDefiniciuTechnickehoParametra(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("DruhyZariadenia", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhZariadenia(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("DruhyMerani", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhMerania(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("DefinicieMerani", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDefiniciuMerania(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("DruhyPoloziekRozvadzaca", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhPolozkyRozvadzaca(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("DruhyPoloziekRozvadzaca", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhIstenia(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("DruhyVypinacejCharakteristiky", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhVypinacejCharakteristiky(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("DruhyKablov", EnumDefDir.eddSuDefDataTyp, "xml")
		' Cable kinds are loaded before switchboard cables and switchboard protection entries,
		' which come right after.
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhKabla(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("KableRozvadzaca", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnKabelRozvadzaca(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("IstenieRozvadzaca", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnIstenieRozvadzaca(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("Vykonavatelia", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnVykonavatel(lAplikaciaData, cesta)

		Dim cestaSkupiny As String
		' Nine equipment kinds below each need two files, an inspection definition file and a
		' group file. cesta holds the definition path and cestaSkupiny the group path, and both
		' are reused for every kind.
		cesta = lAplikaciaData.DajDefDataXml("CisDefiniciePrehliadkyPlyn", EnumDefDir.eddSuDefDataTyp, "xml")
		cestaSkupiny = lAplikaciaData.DajDefDataXml("SkupinaVTZPlyn", EnumDefDir.eddSuDefDataTyp, "xml")
		' And is not short-circuiting, so both FileExists checks always run. The pair of calls
		' happens only when both files exist: for example, with SkupinaVTZPlyn present but
		' CisDefiniciePrehliadkyPlyn missing, neither groups nor definitions are loaded for gas
		' equipment.
		If My.Computer.FileSystem.FileExists(cesta) And My.Computer.FileSystem.FileExists(cestaSkupiny) Then
			' A kind's groups are loaded before its inspection definitions, and every kind below
			' keeps this same order.
			Call NaplntSkupinaDruhVTZ(lAplikaciaData, cestaSkupiny, EnumDruhVTZ.Plynové)
			Call NaplnCisDefiniciePrehliadky(lAplikaciaData, cesta, EnumDruhVTZ.Plynové)
		End If

		cesta = lAplikaciaData.DajDefDataXml("CisDefiniciePrehliadkyUzavery", EnumDefDir.eddSuDefDataTyp, "xml")
		cestaSkupiny = lAplikaciaData.DajDefDataXml("SkupinaVTZUzavery", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) And My.Computer.FileSystem.FileExists(cestaSkupiny) Then
			Call NaplntSkupinaDruhVTZ(lAplikaciaData, cestaSkupiny, EnumDruhVTZ.Uzavery)
			Call NaplnCisDefiniciePrehliadky(lAplikaciaData, cesta, EnumDruhVTZ.Uzavery)
		End If

		cesta = lAplikaciaData.DajDefDataXml("CisDefiniciePrehliadkyHydrant", EnumDefDir.eddSuDefDataTyp, "xml")
		cestaSkupiny = lAplikaciaData.DajDefDataXml("SkupinaVTZHydrant", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) And My.Computer.FileSystem.FileExists(cestaSkupiny) Then
			Call NaplntSkupinaDruhVTZ(lAplikaciaData, cestaSkupiny, EnumDruhVTZ.Hydrant)
			Call NaplnCisDefiniciePrehliadky(lAplikaciaData, cesta, EnumDruhVTZ.Hydrant)
		End If

		cesta = lAplikaciaData.DajDefDataXml("CisDefiniciePrehliadkyPHP", EnumDefDir.eddSuDefDataTyp, "xml")
		cestaSkupiny = lAplikaciaData.DajDefDataXml("SkupinaVTZPHP", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) And My.Computer.FileSystem.FileExists(cestaSkupiny) Then
			Call NaplntSkupinaDruhVTZ(lAplikaciaData, cestaSkupiny, EnumDruhVTZ.PHP)
			Call NaplnCisDefiniciePrehliadky(lAplikaciaData, cesta, EnumDruhVTZ.PHP)
		End If

		cesta = lAplikaciaData.DajDefDataXml("CisDefiniciePrehliadkyDraha", EnumDefDir.eddSuDefDataTyp, "xml")
		cestaSkupiny = lAplikaciaData.DajDefDataXml("SkupinaVTZDraha", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) And My.Computer.FileSystem.FileExists(cestaSkupiny) Then
			Call NaplntSkupinaDruhVTZ(lAplikaciaData, cestaSkupiny, EnumDruhVTZ.Dráha)
			Call NaplnCisDefiniciePrehliadky(lAplikaciaData, cesta, EnumDruhVTZ.Dráha)
		End If

		cesta = lAplikaciaData.DajDefDataXml("CisDefiniciePrehliadkyTlak", EnumDefDir.eddSuDefDataTyp, "xml")
		cestaSkupiny = lAplikaciaData.DajDefDataXml("SkupinaVTZTlak", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) And My.Computer.FileSystem.FileExists(cestaSkupiny) Then
			Call NaplntSkupinaDruhVTZ(lAplikaciaData, cestaSkupiny, EnumDruhVTZ.Tlakové)
			Call NaplnCisDefiniciePrehliadky(lAplikaciaData, cesta, EnumDruhVTZ.Tlakové)
		End If

		cesta = lAplikaciaData.DajDefDataXml("CisDefiniciePrehliadkyZdvih", EnumDefDir.eddSuDefDataTyp, "xml")
		cestaSkupiny = lAplikaciaData.DajDefDataXml("SkupinaVTZZdvih", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) And My.Computer.FileSystem.FileExists(cestaSkupiny) Then
			Call NaplntSkupinaDruhVTZ(lAplikaciaData, cestaSkupiny, EnumDruhVTZ.Zdvíhacie)
			Call NaplnCisDefiniciePrehliadky(lAplikaciaData, cesta, EnumDruhVTZ.Zdvíhacie)
		End If

		cesta = lAplikaciaData.DajDefDataXml("CisDefiniciePrehliadkyNezaradene", EnumDefDir.eddSuDefDataTyp, "xml")
		cestaSkupiny = lAplikaciaData.DajDefDataXml("SkupinaVTZNezaradene", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) And My.Computer.FileSystem.FileExists(cestaSkupiny) Then
			Call NaplntSkupinaDruhVTZ(lAplikaciaData, cestaSkupiny, EnumDruhVTZ.Nezaradené)
			Call NaplnCisDefiniciePrehliadky(lAplikaciaData, cesta, EnumDruhVTZ.Nezaradené)
		End If

		cesta = lAplikaciaData.DajDefDataXml("CisDefiniciePrehliadkyKalibracie", EnumDefDir.eddSuDefDataTyp, "xml")
		cestaSkupiny = lAplikaciaData.DajDefDataXml("SkupinaVTZKalibracia", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) And My.Computer.FileSystem.FileExists(cestaSkupiny) Then
			Call NaplntSkupinaDruhVTZ(lAplikaciaData, cestaSkupiny, EnumDruhVTZ.Kalibrácia)
			Call NaplnCisDefiniciePrehliadky(lAplikaciaData, cesta, EnumDruhVTZ.Kalibrácia)
		End If


		' Certificate kinds are filled only after the inspection definitions of all nine
		' non-electrical kinds.
		cesta = lAplikaciaData.DajDefDataXml("DruhyOsvedceni", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhOsvedcenia(lAplikaciaData, cesta)

		' These training list calls take no file path, so they run whatever data files exist. Only
		' Plynové, Tlakové and Zdvíhacie get them here.
		Call NaplnCiselnikSkolenia(lAplikaciaData, EnumDruhVTZ.Plynové)
		Call NaplnCiselnikSkolenia(lAplikaciaData, EnumDruhVTZ.Tlakové)
		Call NaplnCiselnikSkolenia(lAplikaciaData, EnumDruhVTZ.Zdvíhacie)

		cesta = lAplikaciaData.DajDefDataXml("TypBudovy", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnTypBudovy(lAplikaciaData, cesta)

		cesta = lAplikaciaData.DajDefDataXml("VplyvProstredia", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnVplyvProstredia(lAplikaciaData, cesta)

		' The names given as the last argument of these two renames are the same names the code
		' changes below pass. Running the renames first lets group A of electrical distribution
		' and of technological equipment be matched by those names.
		ZmenSkupinaNazovElektricke(lAplikaciaData, EnumTypCiselnika.Elektrický_rozvod, "A", "Elektrický rozvod", "Elektrická inštalácia")
		ZmenSkupinaNazovElektricke(lAplikaciaData, EnumTypCiselnika.Technologické_zariadenie, "A", "Technologické zariadenie", "Stroj podľa novej normy CYREZA EN 60204-1 alebo CYREZA EN 60204-32")
		ZmenSkupinaKodElektrickeAkJeNazovZhodny(lAplikaciaData, EnumTypCiselnika.Elektrický_rozvod, "A", "EI", "Elektrická inštalácia")
		ZmenSkupinaKodElektrickeAkJeNazovZhodny(lAplikaciaData, EnumTypCiselnika.Technologické_zariadenie, "A", "CYREZA/A", "Stroj podľa novej normy CYREZA EN 60204-1 alebo CYREZA EN 60204-32")
		' Groups B and C of technological equipment get no rename step here, so their code change
		' is matched against the names they already hold.
		ZmenSkupinaKodElektrickeAkJeNazovZhodny(lAplikaciaData, EnumTypCiselnika.Technologické_zariadenie, "B", "CYREZA/B", "Stroj podľa starej normy CYREZA 33 2200-1")
		ZmenSkupinaKodElektrickeAkJeNazovZhodny(lAplikaciaData, EnumTypCiselnika.Technologické_zariadenie, "C", "CYREZA/C", "Elektrické časti žeriavu alebo zdvíhadla podľa normy CYREZA 33 2550")
		' This electrical distribution file is read only after the renames and recodes above,
		' so by then the groups already carry the codes EI, CYREZA/A, CYREZA/B and CYREZA/C.
		cesta = lAplikaciaData.DajDefDataXml("ElektrickyRozvod", EnumDefDir.eddSuDefDataTyp, "xml")
		' Electrical distribution groups are loaded into EnumDruhVTZ.Elektrické without a paired
		' definitions file. Electrical definitions are loaded once, after all electrical group
		' files.
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplntSkupinaDruhVTZ(lAplikaciaData, cesta, EnumDruhVTZ.Elektrické)
		' Lightning protection groups A, B and C are recoded to A/a, A/b and A/c before the
		' Bleskozvod file is read. This is the same recode-then-load order used for electrical
		' distribution.
		ZmenSkupinaKodElektricke(lAplikaciaData, EnumTypCiselnika.Bleskozvod, "A", "A/a", "Bleskozvod - Hladina ochrany I a II")
		ZmenSkupinaKodElektricke(lAplikaciaData, EnumTypCiselnika.Bleskozvod, "B", "A/b", "Bleskozvod - Hladina ochrany III a IV")
		ZmenSkupinaKodElektricke(lAplikaciaData, EnumTypCiselnika.Bleskozvod, "C", "A/c", "Bleskozvod - Objekt s priestorom s nebezpečenstvom výbuchu")
		cesta = lAplikaciaData.DajDefDataXml("Bleskozvod", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplntSkupinaDruhVTZ(lAplikaciaData, cesta, EnumDruhVTZ.Elektrické)
		' The remaining electrical group files, Elektrospotrebice, RucneNaradie, SkupinaSlaboprud
		' and StatickaElektrina, all load into EnumDruhVTZ.Elektrické with no recode step before
		' them.
		cesta = lAplikaciaData.DajDefDataXml("Elektrospotrebice", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplntSkupinaDruhVTZ(lAplikaciaData, cesta, EnumDruhVTZ.Elektrické)
		cesta = lAplikaciaData.DajDefDataXml("RucneNaradie", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplntSkupinaDruhVTZ(lAplikaciaData, cesta, EnumDruhVTZ.Elektrické)
		cesta = lAplikaciaData.DajDefDataXml("SkupinaSlaboprud", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplntSkupinaDruhVTZ(lAplikaciaData, cesta, EnumDruhVTZ.Elektrické)
		cesta = lAplikaciaData.DajDefDataXml("StatickaElektrina", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplntSkupinaDruhVTZ(lAplikaciaData, cesta, EnumDruhVTZ.Elektrické)

		cesta = lAplikaciaData.DajDefDataXml("CisDefiniciePrehliadkyElektricke", EnumDefDir.eddSuDefDataTyp, "xml")
		' Electrical inspection definitions come only after all six electrical group files. Unlike
		' the other kinds, they depend only on their own file existing.
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnCisDefiniciePrehliadky(lAplikaciaData, cesta, EnumDruhVTZ.Elektrické)

		'CiselnikKategoriaReviznejSprav
		Call NaplnCiselnikKategoriaReviznejSpravyPodlaSkupin(lAplikaciaData, EnumDruhVTZ.Dráha)
		' For lifting equipment, the group-based pass runs first. After it come explicit calls,
		' each passing a group code and two texts.
		Call NaplnCiselnikKategoriaReviznejSpravyPodlaSkupin(lAplikaciaData, EnumDruhVTZ.Zdvíhacie)
		' Several codes share one text pair. A/a, B/a1 and B/a2 all pass Zdvihac and Zdvíhač,
		' while D passes Kat.:D with the same second text.
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Zdvíhacie, "A/a", "Zdvihac", "Zdvíhač")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Zdvíhacie, "B/a1", "Zdvihac", "Zdvíhač")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Zdvíhacie, "B/a2", "Zdvihac", "Zdvíhač")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Zdvíhacie, "D", "Kat.:D", "Zdvíhač")

		' Seven codes, A/c1 through B/i, all pass the same Výťah texts.
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Zdvíhacie, "A/c1", "Výťah", "Výťah")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Zdvíhacie, "A/c2", "Výťah", "Výťah")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Zdvíhacie, "A/c3", "Výťah", "Výťah")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Zdvíhacie, "A/d1", "Výťah", "Výťah")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Zdvíhacie, "A/d2", "Výťah", "Výťah")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Zdvíhacie, "B/e", "Výťah", "Výťah")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Zdvíhacie, "B/i", "Výťah", "Výťah")

		' C/a and B/b share one pair of texts, so both codes end up under the same category
		' wording.
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Zdvíhacie, "C/a", "Viazacie a závesné prostriedky", "Viazací a závesný prostriedok")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Zdvíhacie, "B/b", "Viazacie a závesné prostriedky", "Viazací a závesný prostriedok")

		' Gas equipment follows the same pattern: a group-based pass, then eight explicit codes.
		' Six of them pass the Rozvody plynu texts, and two, A/h and B/h, pass Spotreba plynu.
		Call NaplnCiselnikKategoriaReviznejSpravyPodlaSkupin(lAplikaciaData, EnumDruhVTZ.Plynové)
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Plynové, "A/e", "Rozvody plynu", "Rozvod plynu")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Plynové, "B/e", "Rozvody plynu", "Rozvod plynu")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Plynové, "A/f", "Rozvody plynu", "Rozvod plynu")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Plynové, "B/f", "Rozvody plynu", "Rozvod plynu")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Plynové, "A/g", "Rozvody plynu", "Rozvod plynu")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Plynové, "B/g", "Rozvody plynu", "Rozvod plynu")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Plynové, "A/h", "Spotreba plynu", "Spotreba plynu")
		Call NaplnCiselnikKategoriaReviznejSpravy(lAplikaciaData, EnumDruhVTZ.Plynové, "B/h", "Spotreba plynu", "Spotreba plynu")

		' Tlakové and Nezaradené get only the group-based pass, with no explicit codes. Uzavery,
		' Hydrant, PHP and Kalibrácia get no report category call in this method.
		Call NaplnCiselnikKategoriaReviznejSpravyPodlaSkupin(lAplikaciaData, EnumDruhVTZ.Tlakové)
		Call NaplnCiselnikKategoriaReviznejSpravyPodlaSkupin(lAplikaciaData, EnumDruhVTZ.Nezaradené)

		' Electrical report categories are built per EnumTypCiselnika, one call for each of eight
		' electrical list types, each with its own text. This runs after all electrical groups
		' have been recoded and loaded above.
		Call NaplnCiselnikKategoriaReviznejSpravyElektricke(lAplikaciaData, EnumTypCiselnika.Elektrický_rozvod, "Rozvody")
		Call NaplnCiselnikKategoriaReviznejSpravyElektricke(lAplikaciaData, EnumTypCiselnika.Bleskozvod, "Bleskozvody")
		Call NaplnCiselnikKategoriaReviznejSpravyElektricke(lAplikaciaData, EnumTypCiselnika.Elektrický_spotrebič, "Spotrebiče")
		Call NaplnCiselnikKategoriaReviznejSpravyElektricke(lAplikaciaData, EnumTypCiselnika.Ručné_náradie, "Náradie")
		Call NaplnCiselnikKategoriaReviznejSpravyElektricke(lAplikaciaData, EnumTypCiselnika.Slaboprúdové_zariadenie, "Slaboprúd")
		Call NaplnCiselnikKategoriaReviznejSpravyElektricke(lAplikaciaData, EnumTypCiselnika.Statická_elektrina, "Statická elektrina")
		Call NaplnCiselnikKategoriaReviznejSpravyElektricke(lAplikaciaData, EnumTypCiselnika.Technologické_zariadenie, "Stroje")
		Call NaplnCiselnikKategoriaReviznejSpravyElektricke(lAplikaciaData, EnumTypCiselnika.VN_rozvádzač_alebo_trafostanica, "VNRozvody")

		cesta = lAplikaciaData.DajDefDataXml("VzoroveTextyReviznychSpravRTF", EnumDefDir.eddSuDefDataTyp, "xml")
		' Report text templates and report templates are read only after all report categories
		' have been built.
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnCiselnikTextReviznejSpravy(lAplikaciaData, cesta)

		'CiselnikSablonyReviznychSprav
		cesta = lAplikaciaData.DajDefDataXml("SablonyReviznychSprav", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnCiselnikSablonyReviznychSprav(lAplikaciaData, cesta)

		'Ciselnik druhov viazacich prostriedkov
		cesta = lAplikaciaData.DajDefDataXml("DruhyViazacichProstriedkov", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhyViazacichProstriedkov(lAplikaciaData, cesta)

		'CiselnikSkupinyKontrol
		cesta = lAplikaciaData.DajDefDataXml("SkupinyKontrol", EnumDefDir.eddSuDefDataTyp, "xml")
		' Check groups are loaded before check kinds, which follow directly.
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnSkupinuKontrol(lAplikaciaData, cesta)

		'CiselnikDruhyKontroli
		cesta = lAplikaciaData.DajDefDataXml("DruhyKontrol", EnumDefDir.eddSuDefDataTyp, "xml")
		If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhKontroly(lAplikaciaData, cesta)

		' The cast to AplikaciaDataEcosun throws InvalidCastException if lAplikaciaData is any
		' other type. Only the verzia3 layout adds the V3 drive and control lists; other layouts
		' get neither of them.
		If CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.TypVzhladuVTZ = enumTypVzhladuVTZ.verzia3 Then
			'CiselnikDruhyPohonov V3 - stare
			cesta = lAplikaciaData.DajDefDataXml("DruhyPohonovV3", EnumDefDir.eddSuDefDataTyp, "xml")
			If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhyPohonovV3(lAplikaciaData, cesta)

			cesta = lAplikaciaData.DajDefDataXml("OvladanieV3", EnumDefDir.eddSuDefDataTyp, "xml")
			If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnOvladanieV3(lAplikaciaData, cesta)
		End If

		' The same setting is read again. The historic layout gets V3 deficiency lists for
		' lifting, pressure and gas equipment only, with none of the CYREZA electrical deficiency
		' lists. Every other layout gets the general deficiency list plus the electrical ones.
		If CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.TypVzhladuVTZ = enumTypVzhladuVTZ.verzia3 Then
			'CiselnikDruhyNedostatkovV3 - stare
			cesta = lAplikaciaData.DajDefDataXml("DruhyNedostatkovV3Zdvihacie", EnumDefDir.eddSuDefDataTyp, "xml")
			' Each V3 deficiency file is tied to its equipment kind by the EnumDruhVTZ argument.
			' The general and CYREZA deficiency routines in the other branch take only a path.
			If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhNedostatkuV3(lAplikaciaData, cesta, EnumDruhVTZ.Zdvíhacie)
			cesta = lAplikaciaData.DajDefDataXml("DruhyNedostatkovV3Tlakove", EnumDefDir.eddSuDefDataTyp, "xml")
			If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhNedostatkuV3(lAplikaciaData, cesta, EnumDruhVTZ.Tlakové)
			cesta = lAplikaciaData.DajDefDataXml("DruhyNedostatkovV3Plynove", EnumDefDir.eddSuDefDataTyp, "xml")
			If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhNedostatkuV3(lAplikaciaData, cesta, EnumDruhVTZ.Plynové)
		Else
			'CiselnikDruhyNedostatkov
			cesta = lAplikaciaData.DajDefDataXml("DruhyNedostatkov", EnumDefDir.eddSuDefDataTyp, "xml")
			' The general deficiency list is loaded before any of the electrical deficiency files.
			If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnDruhNedostatku(lAplikaciaData, cesta)
			'II.ETAPA Elektricke nedostatky
			cesta = lAplikaciaData.DajDefDataXml("NedostatkyBleskozvody", EnumDefDir.eddSuDefDataTyp, "xml")
			' Six CYREZA electrical deficiency files go through the same routine, each checked
			' separately, so one missing file does not stop the others.
			If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnElektrickeNedostatkyPodlaCYREZA(lAplikaciaData, cesta)
			' Distribution deficiencies come from two files, NedostatkyRozvody and
			' NedostatkyRozvody2, and both go to the same routine, each under its own existence
			' check.
			cesta = lAplikaciaData.DajDefDataXml("NedostatkyRozvody", EnumDefDir.eddSuDefDataTyp, "xml")
			If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnElektrickeNedostatkyPodlaCYREZA(lAplikaciaData, cesta)
			cesta = lAplikaciaData.DajDefDataXml("NedostatkyRozvody2", EnumDefDir.eddSuDefDataTyp, "xml")
			If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnElektrickeNedostatkyPodlaCYREZA(lAplikaciaData, cesta)

			' The three machine files are named after the same three cases as the technological
			' equipment groups renamed and recoded above: new standard, old standard, and cranes
			' and hoists.
			cesta = lAplikaciaData.DajDefDataXml("NedostatkyStrojeNovaNorma", EnumDefDir.eddSuDefDataTyp, "xml")
			If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnElektrickeNedostatkyPodlaCYREZA(lAplikaciaData, cesta)
			cesta = lAplikaciaData.DajDefDataXml("NedostatkyStrojeStaraNorma", EnumDefDir.eddSuDefDataTyp, "xml")
			If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnElektrickeNedostatkyPodlaCYREZA(lAplikaciaData, cesta)
			cesta = lAplikaciaData.DajDefDataXml("NedostatkyStrojeZeriavyZdvihadla", EnumDefDir.eddSuDefDataTyp, "xml")
			If My.Computer.FileSystem.FileExists(cesta) Then Call NaplnElektrickeNedostatkyPodlaCYREZA(lAplikaciaData, cesta)
		End If
	End Sub


#End Region
End Class
