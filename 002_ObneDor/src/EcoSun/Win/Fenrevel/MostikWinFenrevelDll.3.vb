' Routes numbered menu actions to their handlers, registers the production window entries, and
' opens the BangJoo workstation scanning and overview dialogs. VolajVolbu is the single entry
' point: each code selects one handler, and some codes reuse a handler with different flags. The
' three BangJoo launchers all resolve a workstation code to its Oid through VratPracoviskoOid
' first, and an empty Guid stops the launch. Scanning also takes a named mutex per workstation, so
' a workstation can have only one scanning window open. The Techmat.sk routine creates missing
' catalogs and then updates every catalog the API returned.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Win._Globals
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports API
Imports System.Threading

Namespace EcoSun.Win.Fenrevel
Partial Public Class MostikWinFenrevelDll
	Inherits MostikWinFenrevel

	''' <summary>
	''' Registers an entry with no form type that only carries the caption "Výroba"; the scanning
	''' entries pass that same caption as their fifth argument.
	''' </summary>
	Private Sub frmMDIEcoSunMainOknaAddBarOASISVyroba()
		bMDIMain.Okna.Add("BarOASISVyroba", New bMDIMain.Okno(Nothing, "Výroba", My.Resources.Resources.groupfieldscollection_16x16, "FENREVEL", Nothing, Nothing, Nothing))
	End Sub
	Private Sub frmMDIEcoSunMainOknaAddBarOASISVyrobaSkenovanieUkolovychListkov()
		bMDIMain.Okna.Add("BarOASISUkolovyListokSkenovanie", New bMDIMain.Okno(GetType(GridUkolovyListokSkenovanie), "Mzdové (úkolové) lístky skenovanie", My.Resources.Resources.namemanager_16x16, "FENREVEL", "Výroba", "BarOASISUkolovyListokSkenovanie", Nothing))
		bMDIMain.Okna.Add("BarOASISUkolovyListokSkenovanieArchiv", New bMDIMain.Okno(GetType(GridUkolovyListokSkenovanieArchiv), "Mzdové (úkolové) lístky - archív", My.Resources.Resources.namemanager_16x16, "FENREVEL", "Výroba", "BarOASISUkolovyListokSkenovanieArchiv", Nothing))
	End Sub

	''' <summary>
	''' Unknown codes and code 1 do nothing. Codes 40–42 and 51–53 call the same BangJoo launchers,
	''' and the second group turns on box mode. Codes 34 and 35 pass the code itself on to
	''' ZobrazGrid so it can tell them apart.
	''' </summary>
	Public Overrides Sub VolajVolbu(lAplikaciaWin As AplikaciaWin, oc As Integer, param As MostikParams)
		' These locals are declared once because Select Case branches share one scope; only codes
		' 25 and 28 use them.
		Dim d As EditUlohaN
		Dim uowe As UnitOfWorkEcoSun

		Select Case oc
			Case 1
			Case 2 ' tlacidlo Tlač
				SpustiTlacak(lAplikaciaWin, 0, Nothing, Nothing, eAplikaciaTyp.fenrevel)
			Case 3 ' grid karty skupina
				ShowGridKartaSkupina(lAplikaciaWin, param)
			Case 4 ' edit VE
				showEditVE(lAplikaciaWin, param)
			Case 5 ' grid VE
				showGridVE(lAplikaciaWin, param)
			Case 6 ' edit doklad
				ShowDoklad(lAplikaciaWin, param)
			Case 7 ' import do vydaja a prijmu z VFP oasisu
				ImportZVfpOasis(lAplikaciaWin, param)
			Case 8, 9 ' import do vydaja a prijmu z VFP SHOPu
				ImportZVfpSHOP(lAplikaciaWin, param)
			Case 10 ' Edit Doklad zmena Uhrady
				ShowEditShopPredajUhrada(lAplikaciaWin, param)
			Case 11
				SpustiRocnu(lAplikaciaWin, param)
			Case 12
				GenerovanieUctovnejDavky(lAplikaciaWin)
			Case 13 ' Import do vydaja z Excel oasis
				ImportZExceluOasis(lAplikaciaWin, param)
			Case 14
				DajTlacaObjek(lAplikaciaWin, param)
			Case 15
				StavZapozicky(lAplikaciaWin, param)
			Case 16
				GenerujZapozicky(lAplikaciaWin, param)
			Case 17 ' ShopPredajDesiatka
				ShowEditShopPredajDesiatka(lAplikaciaWin, param)
			Case 18 ' ShopZmenaPlatidiel
				ShowEditShopZmenaPlatidiel(lAplikaciaWin, param)
			Case 19 ' KPDokladyNahradSK import ZALDENIA
				ImportDokladovZALDENIA(lAplikaciaWin)
			Case 20
				ShowEditDoklad(lAplikaciaWin, param)
			Case 21 ' Vsemocny
				ShowGodMode(lAplikaciaWin, param)
			Case 22 ' FENREVEL Shop predaj hotovostna faktura
				ShowEditShopPredajUhradaHotovostna(lAplikaciaWin, param)
			Case 23 ' Import Ine
				ImportIne(lAplikaciaWin, param)
			Case 24
				ObjednavkaUlozPDF(lAplikaciaWin, param)
			Case 25
				Dim uZ As New uPanelGridVe
				uowe = New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
				uZ.ExportEsoDobrota(uowe, Nothing)

			Case 26
				Dim IZat As ImportIneZatazenka = Nothing
				Dim log As String = String.Empty
				IZat = New ImportIneZatazenka(lAplikaciaWin, "fenrevel", Nothing)
				' The import folder is read from the importer's own directory editor. A failed or
				' empty import is only logged, and the importer is still disposed.
				If Not IZat.ImportSpusti(IZat.BButtonEditAdresar.Text, log) Then
					LogPrikazovehoRiadka.Chyba("Import CSV zlyhal alebo nenašiel súbory. Skontrolujte vstupný a záložný priečinok a spracovanie CSV.")
				End If
				IZat.Dispose()
				IZat = Nothing

			Case 27
				Dim pr As New PrepoctyOasis(lAplikaciaWin.AplikaciaData)
				pr.PrepocetStavovPriemCenyVsetky2b(False, False, Nothing, True)

			Case 28 'presun ulohy OLD -> Novy model
				' The caller must pass an EditUlohaN as VolaciObjekt, or CType throws. The task is
				' saved first so it has a persisted key, and the editor is then switched to edit
				' mode.
				d = CType(param.VolaciObjekt, EditUlohaN)
				uowe = New UnitOfWorkEcoSun(d.AplikaciaData)
				d.Save(SavedType.save_)
				d.EditMod = EditMod.edit_
				' The saved task is reloaded by key into a fresh unit of work, so the task and the
				' new document live in the same session and can be committed together.
				Dim u2 = d.EditUloha.Session.GetKeyValue(d.EditUloha)
				Dim u = uowe.GetObjectByKey(Of tUloha)(u2)
				Dim o As tOrganizacia = Nothing
				If u.Organizacia IsNot Nothing Then
					Dim o2 = d.EditUloha.Organizacia.Session.GetKeyValue(d.EditUloha.Organizacia)
					o = uowe.GetObjectByKey(Of tOrganizacia)(o2)
				End If
				Dim doklad As New tDokladODPFV(uowe)
				' The Guid is assigned before the commit so the task can point at the document
				' through OidZdroj right away; Tabulka records the document's full type name.
				doklad.Oid = Guid.NewGuid
				doklad.OBJ = True
				doklad.Organizacia = o
				doklad.FakturacnaAdresa = o?.FakturacnaAdresa
				u.OidZdroj = doklad.Oid
				u.Tabulka = doklad.GetType.ToString
				Dim pr As New EditDetailParametre
				pr.EditMod = EditMod.insert_
				pr.EditObject = doklad
				pr.Uow = uowe
				' The dialog works in the supplied unit of work and does not commit by itself.
				' Changes are committed only when the user confirms with OK, with CommitPriSave
				' raised just around the commit. On cancel, disposing the unit of work drops the
				' new document and the task's link to it.
				pr.UseMyUow = True
				pr.Commit = False
				pr.AplikaciaWin = d.AplikaciaWin
				Dim f As EditODPFV = New EditODPFV(pr)
				f.pBSearchLookUpEditOrganizacia.Enabled = False
				If f.ShowDialogSun(d) = Windows.Forms.DialogResult.OK Then
					f.CommitPriSave = True
					uowe.CommitChanges()
					f.CommitPriSave = False
				End If
				f.Dispose()
				' The calling task editor is closed whether or not the document was confirmed.
				d.Close()
				uowe.Dispose()

			Case 29
				ShowPodkladyNaMzdy(lAplikaciaWin, param)
			Case 30
				Dim V As New GridVEDL(lAplikaciaWin)
				' VolaciObjekt must hold a UnitOfWorkSun here. Only VE documents whose order type
				' is 2 are passed on for the date change.
				Dim uow As UnitOfWorkSun = param.VolaciObjekt
				Dim lDoklady = (From doklad In uow.Query(Of tDokladVE)
					   Where doklad.Zakazka.Typ = 2).ToList
				V.UPanelGridVe.ZmenaDatumovNaType202(lDoklady, uow)
			Case 31
				ShowPodkladyNaMzdyPelvino(lAplikaciaWin, param)
			Case 32
				VytvorVydajExterny(param)
			Case 33
				VytvorPrijemExterny(param)
			Case 34, 35
				ZobrazGrid(lAplikaciaWin, oc)
			Case 36
				GenerujPrevodky(lAplikaciaWin)
			Case 37
				UrobKorekciuMnozstva(param)
			Case 38
				OtvorGridShopPredajANovyDoklad(lAplikaciaWin, param)
			Case 39
				OtvorGridAFormularDL(lAplikaciaWin, param)
			Case 40
				SpustBangJooSkenovanie(lAplikaciaWin, param, False)

			Case 41
				SpustBangJooPrehladStroj(lAplikaciaWin, param, False)

			Case 42
				SpustBangJooPrehladOddelenie(lAplikaciaWin, param, False)

			Case 43
				SpustTechmatSkSynchronizacia(lAplikaciaWin, param)
			Case 44
				Dim IZat As ImportIneZatazenkaAlnovel = Nothing
				Dim log As String = String.Empty
				IZat = New ImportIneZatazenkaAlnovel(lAplikaciaWin, "fenrevel", Nothing)
				If Not IZat.ImportSpusti(IZat.BButtonEditAdresar.Text, log) Then
					LogPrikazovehoRiadka.Chyba("Import CSV zlyhal alebo nenašiel súbory. Skontrolujte vstupný a záložný priečinok a spracovanie CSV.")
				End If
				IZat.Dispose()
				IZat = Nothing
			Case 45
				SpustiPrepocetNorritecObalov(lAplikaciaWin, param)
			Case 46 ' FENREVEL
				SpolfunOasis.PrepoctyPoImporteFENREVEL(CType(lAplikaciaWin, AplikaciaWinEcoSun).AplikaciaDataEcoSun)
			Case 47
				NevybaveneOBJPulz(lAplikaciaWin)
			Case 48
				VyrobaGenerovatPrijemHV(lAplikaciaWin, param)
			Case 49
				KartyPodLimitomPulz(lAplikaciaWin)
			Case 50
				' TryCast leaves vO as Nothing for any other parent type, and only invoices (JeFA)
				' get an answer. In every other case param.Odpoved is left unchanged.
				Dim vO As tDokladPEVE = TryCast(param.ParentObject, tDokladPEVE)
				If vO IsNot Nothing Then
					If vO.JeFA Then
						param.Odpoved = uPanelGridObjednavkyFS.VysporiadatUhradyPF(vO, lAplikaciaWin, Nothing, False, True)
					End If
				End If
			Case 51
				SpustBangJooSkenovanie(lAplikaciaWin, param, True)

			Case 52
				SpustBangJooPrehladStroj(lAplikaciaWin, param, True)

			Case 53
				SpustBangJooPrehladOddelenie(lAplikaciaWin, param, True)

		End Select

	End Sub
	''' <summary>
	''' An order line counts when its order has a real dispatch date (Date.MinValue is treated as
	''' unset), that date is before today, and PotrebneDodat is above zero. For example, a line due
	''' yesterday with 3 still to deliver counts. The grid is shown only if such lines exist, and
	''' the form is disposed either way.
	''' </summary>
	Private Sub NevybaveneOBJPulz(apwin As AplikaciaWin)
		Dim form As GridPolozkyObjednavok = Nothing
		form = New GridPolozkyObjednavok(Nothing, True, apwin, True)
		Dim uowe = New UnitOfWorkEcoSun(apwin.AplikaciaData)
		Dim kPol As XPCollection = New XPCollection(uowe, GetType(tPolOPF),
									 CriteriaOperator.Parse("DokladOVPFD is not null  AND DokladOVPFD.DatumExpedicie <> ? AND DokladOVPFD.DatumExpedicie < ? AND PotrebneDodat > 0",
												Date.MinValue, Date.Today.Date))
		If kPol.Count > 0 Then
			form.ShowDialog()
		Else
			Info.Oznam("Zoznam nevybavených položiek OV po termíne je prázdny.")
		End If
		form.Dispose()
	End Sub
	''' <summary>
	''' The grid criteria and the LINQ check test the same condition. With SpodnyLimit 10 and Stav 4
	''' the card is listed, while a card with SpodnyLimit 0 is never listed. The check runs in its
	''' own short-lived unit of work, only to decide whether the dialog opens.
	''' </summary>
	Private Sub KartyPodLimitomPulz(apwin As AplikaciaWin)
		Dim form As GridKarta = Nothing
		Dim par As New GridFormParametre
		par.Criteria = CriteriaOperator.Parse("SpodnyLimit>0 and Stav<SpodnyLimit")
		par.PomocnyObjekt = "KartyPodLimitomPulz"
		form = New GridKarta(apwin, par)
		Dim r As Boolean
		Using uowe As New UnitOfWorkEcoSun(apwin.AplikaciaData)
			r = (From karta In uowe.Query(Of tKarta)()
				Where karta.SpodnyLimit > 0 And karta.Stav < karta.SpodnyLimit).Any
		End Using
		If r Then
			form.ShowDialog()
		Else
			Info.Oznam("Zoznam kariet pod spodným limitom je prázdny.")
		End If
		form.Dispose()
	End Sub

	''' <summary>
	''' Looks the workstation up by Kod and checks its required links in a fixed order. The first
	''' check that fails logs the problem, shows a blocking message and returns Guid.Empty, which
	''' every launcher treats as "stop".
	''' </summary>
	Private Function VratPracoviskoOid(pADE As AplikaciaDataEcosun, pKodPracoviska As String, Optional pKrabicovyRezim As Boolean = False) As Guid
		Dim uow As New UnitOfWorkEcoSun(pADE)
		Dim lPracovisko As tBjPracovisko = uow.FindObject(Of tBjPracovisko)(CriteriaOperator.Parse($"{NameOf(tBjPracovisko.Kod)} = ?", pKodPracoviska))
		If lPracovisko Is Nothing Then
			LogPrikazovehoRiadka.Chyba("Zadané pracovisko BangJoo sa nenašlo.")
			Info.Zakaz($"Nie je možné nájsť pracovisko s kódom ""{pKodPracoviska}""!")
			Return Guid.Empty
		End If

		If lPracovisko.Oddelenie Is Nothing Then
			LogPrikazovehoRiadka.Chyba("Pracovisko BangJoo nemá zadané oddelenie.")
			Info.Zakaz("Pracovisko nemá zadané oddelenie!")
			Return Guid.Empty
		End If

		If lPracovisko.Stroj Is Nothing Then
			LogPrikazovehoRiadka.Chyba("Pracovisko BangJoo nemá zadaný stroj.")
			Info.Zakaz("Pracovisko nemá zadaný stroj!")
			Return Guid.Empty
		End If

		' An undefined machine side is accepted only while TorteVanVypocet is switched on.
		If lPracovisko.Strana = tBjPracovisko.eStrana.Nedefinovana AndAlso Not TorteVanVypocet.Zapnuty(pADE) Then
			LogPrikazovehoRiadka.Chyba("Pracovisko BangJoo nemá zadanú stranu stroja.")
			Info.Zakaz("Pracovisko nemá zadanú stranu stroja!")
			Return Guid.Empty
		End If

		' An empty scanner ID passes only in box mode with TorteVanVypocet on. In box mode with
		' TorteVanVypocet off, the workstation is rejected.
		If lPracovisko.ScannerID.IsEmpty AndAlso (Not pKrabicovyRezim OrElse Not TorteVanVypocet.Zapnuty(pADE)) Then
			LogPrikazovehoRiadka.Chyba("Pracovisko BangJoo nemá zadaný identifikátor skenera.")
			Info.Zakaz("Pracovisko nemá zadané Skener ID!")
			Return Guid.Empty
		End If

		Return lPracovisko.Oid
	End Function
	Private Sub SpustBangJooSkenovanie(pAWE As AplikaciaWinEcoSun, param As MostikParams, Optional pKrabicovyRezim As Boolean = False)
		' PomocnyObjekt must hold the workstation code; if it is Nothing, ToString throws before
		' any lookup runs.
		Systemove.IsBackgroundProcess = False
		Dim lForm As Form
		Dim lPracoviskoOid = VratPracoviskoOid(pAWE.AplikaciaDataEcoSun, param.PomocnyObjekt.ToString, pKrabicovyRezim)
		If lPracoviskoOid.IsEmpty Then Exit Sub

		' The mutex check runs only after validation, so an invalid workstation never creates a
		' mutex.
		If SpustBangJooSkenovanie_UzJeSpustene(lPracoviskoOid) Then
			LogPrikazovehoRiadka.Preskocene("Pre toto pracovisko už beží skenovanie BangJoo.")
			Info.Zakaz("Toto pracovisko už má spustené skenovanie!")
			Exit Sub
		End If

		If pKrabicovyRezim Then
			lForm = New BjSkenovanieKrabice(pAWE, lPracoviskoOid)
		Else
			lForm = New BjSkenovanie(pAWE, lPracoviskoOid)
		End If

		LogPrikazovehoRiadka.Info("Otvára sa okno skenovania BangJoo.")
		lForm.ShowDialog()

	End Sub
	''' <summary>
	''' Creates a named mutex that the caller owns from the start. If another holder already created
	''' a mutex with this name, createdNew comes back False and the workstation counts as busy.
	''' Because the name contains the workstation Oid, different workstations do not block each
	''' other. The mutex is kept in the shared BjSkenovanie.Mutex field, which each call overwrites.
	''' </summary>
	Private Function SpustBangJooSkenovanie_UzJeSpustene(pPracoviskoOid As Guid) As Boolean
		Dim pIsnew As Boolean
		BjSkenovanie.Mutex = New Mutex(True, $"EcoSun-BangJoo-Skenovanie-{pPracoviskoOid}", pIsnew)
		Return Not pIsnew
	End Function
	''' <summary>
	''' Uses the same validation as scanning but has no mutex, so several machine overview windows
	''' can be open for one workstation.
	''' </summary>
	Private Sub SpustBangJooPrehladStroj(pAWE As AplikaciaWinEcoSun, param As MostikParams, Optional pKrabicovyRezim As Boolean = False)
		Systemove.IsBackgroundProcess = False
		Dim lForm As Form
		Dim lPracoviskoOid = VratPracoviskoOid(pAWE.AplikaciaDataEcoSun, param.PomocnyObjekt.ToString, pKrabicovyRezim)
		If lPracoviskoOid.IsEmpty Then Exit Sub

		If pKrabicovyRezim Then
			lForm = New BjPrehladStrojKrabice(pAWE, lPracoviskoOid)
		Else
			lForm = New BjPrehladStroj(pAWE, lPracoviskoOid)
		End If

		LogPrikazovehoRiadka.Info("Otvára sa okno prehľadu BangJoo.")
		lForm.ShowDialog()

	End Sub
	''' <summary>
	''' Same flow as the machine overview, opening the department variant of the form, also with no
	''' single-instance guard.
	''' </summary>
	Private Sub SpustBangJooPrehladOddelenie(pAWE As AplikaciaWinEcoSun, param As MostikParams, Optional pKrabicovyRezim As Boolean = False)
		Systemove.IsBackgroundProcess = False
		Dim lForm As Form
		Dim lPracoviskoOid = VratPracoviskoOid(pAWE.AplikaciaDataEcoSun, param.PomocnyObjekt.ToString, pKrabicovyRezim)
		If lPracoviskoOid.IsEmpty Then Exit Sub

		If pKrabicovyRezim Then
			lForm = New BjPrehladOddelenieKrabice(pAWE, lPracoviskoOid)
		Else
			lForm = New BjPrehladOddelenie(pAWE, lPracoviskoOid)
		End If

		LogPrikazovehoRiadka.Info("Otvára sa okno prehľadu BangJoo.")
		lForm.ShowDialog()

	End Sub
	Private Sub SpustTechmatSkSynchronizacia(pAWE As AplikaciaWinEcoSun, param As MostikParams)
		' Exits quietly, apart from a log entry, when no API connection is configured.
		If Not pAWE.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ApiPripojenie.IsNotEmpty Then
			LogPrikazovehoRiadka.Preskocene("V parametroch OASIS chýba nastavenie pripojenia k API Techmat.sk.")
			Exit Sub
		End If

		Dim client As New ApiClient(pAWE.AplikaciaDataEcoSun)
		' Asks for the catalogs since yesterday, sending the current user's Oid as a string.
		Dim v = client.GetKatalogyVsetky(pAWE.AplikaciaDataEcoSun.AktualnyUzivatel.Oid.ToString, Date.Today.AddDays(-1))
		Dim rez As Data.Result = Data.Result.Create(v)
		' Result.Create wraps the API response, and a false Status stops the run before any
		' database work is done.
		If Not rez.Status Then
			LogPrikazovehoRiadka.Chyba("Techmat.sk nevrátil úspešný výsledok načítania katalógových kariet.")
			Exit Sub
		End If

		Dim l = v.Data
		Using uow As New UnitOfWorkEcoSun(pAWE.AplikaciaDataEcoSun)
			For Each iK In l
				Dim dtq As String = iK.Cislo
				Dim nov = False
				' Matches catalogs by exact number. A missing one is created with its number and
				' name and committed immediately, so it exists before AktualizujKatalog updates it
				' with the nov flag set.
				Dim kat As tKatalog = uow.Query(Of tKatalog)().Where(Function(x) x.Cislo.Equals(dtq)).FirstOrDefault
				If kat Is Nothing Then
					kat = New tKatalog(uow) With {
						.Cislo = iK.Cislo,
						.Nazov = iK.Nazov
					}
					nov = True
					uow.CommitChanges()
				End If
				FormNacitanieKarietzAPI.AktualizujKatalog(kat, iK, nov, uow)
			Next
		End Using

		LogPrikazovehoRiadka.Info("Spracovanie katalógových kariet z Techmat.sk sa dokončilo.")

	End Sub

End Class
End Namespace
