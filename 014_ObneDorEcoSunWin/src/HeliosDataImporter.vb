' Copies organizations, branches (prevádzky), contact numbers, persons, devices, technicians,
' activity types and dispatch tasks from Helios records into EcoSun XPO objects, all created in
' one shared unit of work. Each Import method walks its input, looks for an existing target by a
' key stored as text (IdOrganizacie, IdPrevadzky, Cislo, Tag1, EvidencneCislo), builds the object
' through a Get helper when none is found, commits, and updates the splash progress. Each returns
' True only when its counter ends above zero, and any exception resets the counter so the method
' returns False. Branches, numbers, persons and device links look up organizations already in the
' unit of work, and persons need their number to exist, so organizations and contacts are imported
' before them.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Friend Class HeliosDataImporter
	''' <summary>
	''' Owns every object the importer creates or finds; each Import method commits through it, so
	''' objects built by the helpers are saved by the caller's commit.
	''' </summary>
	Private uow As UnitOfWorkEcoSun
	''' <summary>
	''' Read directly only by ImportZariadeniaOrganizacie, which queries its device cards.
	''' </summary>
	Private heliosDC As DataHeliosDataContext

	Public Sub New(lUow As UnitOfWorkEcoSun, lHeliosDC As DataHeliosDataContext)
		Me.uow = lUow
		Me.heliosDC = lHeliosDC
	End Sub

	''' <summary>
	''' Pairs a Helios device card with the display name that becomes the device's Nazov.
	''' </summary>
	Private Class ZariadenieHelios
		Public zariadenie As TabSvSKarta
		Public nazovZariadenia As String
	End Class

	Private Class SelectedOrganizacia
		Public zariadenieId As Integer
		Public organizacia As TabCisOrg
	End Class

	Private Class SelectedMajitel
		Public organizacia As TabCisOrg
		Public majitel As TabSvMajitel
	End Class

	Private Class SelectedProvozovatel
		Public organizacia As TabCisOrg
		Public provozovatel As TabSvProvozovatel
	End Class

	''' <summary>
	''' druh selects the number type and slot: 1 is phone, 2 is mobile, anything else is mail;
	''' spojenie2 is an optional second number of the same kind for the same orgId.
	''' </summary>
	Private Class SelectedKontakt
		Public druh As Short
		Public spojenie As String
		Public spojenie2 As String
		Public orgId As Int32
	End Class

	''' <summary>
	''' kontCislo must match a number that is already imported, or GetOsoba creates no person.
	''' </summary>
	Private Class SelectedOsoba
		Public ososba As TabCisKO
		Public kontCislo As String
		Public orgId As Int32
	End Class

	Private Class TechnikZariadenia
		Public technikMeno As String
		Public zariadenieEC As String
	End Class

	''' <summary>
	''' hlavicka is matched against the owner's and operator's IDHlavicka to find the organization
	''' and branch for the task.
	''' </summary>
	Private Class Dispecing
		Public typ As String
		Public popisAktivity As String
		Public termin As Date?
		Public technik As String
		Public datum As Date?
		Public zariadenieEC As String
		Public cisOrg As Int32?
		Public hlavicka As Int32
	End Class

	Private Function ImportOrganizacie(lOrganizacieHelios As List(Of SelectedMajitel)) As Boolean
		Dim i As Integer = 0
		Try
			For Each cor As SelectedMajitel In lOrganizacieHelios
				Dim tOrg As TabCisOrg = cor.organizacia
				' The Helios ID is stored as text in IdOrganizacie, so an organization already
				' imported under that ID is skipped and not counted.
				Dim ecOrg As tOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("IdOrganizacie = ?", tOrg.ID))
				If ecOrg Is Nothing Then
					ecOrg = GetOrganizacia(tOrg)
					uow.CommitTransaction()
					i += 1
					AplikaciaWin.SplashUpdate("Import organizácií", tOrg.Nazev, i, False)
				End If
			Next
		Catch e As Exception
			i = 0
		End Try

		Return i > 0
	End Function

	''' <summary>
	''' Creates the organization and one address from the same Helios row, using the postal address
	''' only when the row is not flagged as billing.
	''' </summary>
	Private Function GetOrganizacia(lTabCisOrg As TabCisOrg) As tOrganizacia
		Dim res As New tOrganizacia(uow) With {.IdOrganizacie = lTabCisOrg.ID.ToString()}
		res.Nazov = GetCorrectString(lTabCisOrg.Nazev.Trim(), GetType(tOrganizacia), "Nazov")
		If lTabCisOrg.Fakturacni Then
			res.FakturacnaAdresa = GetAdresa(lTabCisOrg, res)
		Else
			res.PostovaAdresa = GetAdresa(lTabCisOrg, res)
		End If

		' The postal-address text and the second name are joined on two lines, and the
		' RichTextBox's Rtf property turns them into RTF for the Poznamka field.
		Dim r As New RichTextBox() With {.Text = lTabCisOrg.PostovniAdresa.Trim() & Environment.NewLine & lTabCisOrg.DruhyNazev.Trim()}
		res.Poznamka = r.Rtf.Trim()
		res.ICO = GetCorrectString(lTabCisOrg.ICO, GetType(tOrganizacia), "ICO")
		res.ICDPH = GetCorrectString(lTabCisOrg.DIC, GetType(tOrganizacia), "ICDPH")
		res.DIC = GetCorrectString(lTabCisOrg.DICsk, GetType(tOrganizacia), "DIC")

		Return res
	End Function

	''' <summary>
	''' Builds an address tied to an organization; PSC is cut to the column width, while city and
	''' street are copied unchanged.
	''' </summary>
	Private Function GetAdresa(lTabCisOrg As TabCisOrg, lOrganizacia As tOrganizacia) As tAdresa
		Dim res As New tAdresa(uow) With {.Mesto = lTabCisOrg.Misto}
		res.PSC = GetCorrectString(lTabCisOrg.PSC, GetType(tAdresa), "PSC")
		res.Ulica = lTabCisOrg.Ulice
		res.Organizacia = lOrganizacia
		Return res
	End Function

	''' <summary>
	''' A branch is attached to the parent whose CisloOrg equals its NadrizenaOrg in lNadradOrg;
	''' branches with no such parent are skipped without being counted.
	''' </summary>
	Private Function ImportPrevadzky(lPrevadzkyHelios As List(Of TabCisOrg), lNadradOrg As List(Of TabCisOrg)) As Boolean
		Dim i As Integer = 0, cor As TabCisOrg
		Try
			For Each x As TabCisOrg In lPrevadzkyHelios
				Dim aktOrg = x
				Dim ecPrev As tPrevadzka = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("IdPrevadzky = ?", aktOrg.ID))
				If ecPrev Is Nothing Then
					cor = (From o As TabCisOrg In lNadradOrg Where o.CisloOrg = aktOrg.NadrizenaOrg Select o).FirstOrDefault()
					If cor IsNot Nothing Then
						' The parent must already exist in EcoSun under its Helios ID, so
						' ImportOrganizacie runs first; if it is missing, the call on the next
						' line throws and the whole method returns False.
						Dim ecOrg As tOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("IdOrganizacie = ?", cor.ID))
						ecOrg.Prevadzky.Add(GetPrevadzka(aktOrg))
						uow.CommitTransaction()
						i += 1
						AplikaciaWin.SplashUpdate("Import prevádzok", cor.Nazev, i, False)
					End If
				End If
			Next
		Catch e As Exception
			i = 0
		End Try

		Return i > 0
	End Function

	''' <summary>
	''' Returns an existing branch by Helios ID or builds a new one with its note and a single
	''' address; ImportZariadeniaOrganizacie and ImportDispecing also call it.
	''' </summary>
	Private Function GetPrevadzka(lTabCisOrg As TabCisOrg) As tPrevadzka
		Dim res As tPrevadzka = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("IdPrevadzky = ?", lTabCisOrg.ID))
		If res Is Nothing Then
			res = New tPrevadzka(uow) With {.IdPrevadzky = lTabCisOrg.ID.ToString()}
			res.Nazov = GetCorrectString(lTabCisOrg.Nazev.Trim(), GetType(tPrevadzka), "Nazov")

			Dim r As New RichTextBox() With {.Text = lTabCisOrg.PostovniAdresa.Trim() & Environment.NewLine & lTabCisOrg.DruhyNazev.Trim()}
			res.Poznamka = r.Rtf.Trim()
			res.Adresy.Add(GetAdresa(lTabCisOrg, res))
		End If
		Return res
	End Function

	Private Function GetAdresa(lTabCisOrg As TabCisOrg, lPrevadzka As tPrevadzka) As tAdresa
		Dim res As New tAdresa(uow) With {.Mesto = lTabCisOrg.Misto}
		res.PSC = GetCorrectString(lTabCisOrg.PSC, GetType(tAdresa), "PSC")
		res.Ulica = lTabCisOrg.Ulice
		res.Prevadzka = lPrevadzka
		Return res
	End Function

	''' <summary>
	''' Numbers are matched by their truncated text across all records, so a number already stored
	''' for any owner is not added again.
	''' </summary>
	Private Function ImportKontakty(lKontaktyHelios As List(Of SelectedKontakt)) As Boolean
		Dim i As Integer = 0
		Try
			For Each k As SelectedKontakt In lKontaktyHelios
				Dim spl As String = GetCorrectString(k.spojenie, GetType(tKomunikacneCislo), "Cislo")
				Dim kc = uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse("Cislo = ?", spl))
				If kc Is Nothing Then
					kc = GetKomCislo(k.druh, spl, k.orgId)
					If kc IsNot Nothing Then
						uow.CommitTransaction()
						i += 1
					End If
				End If

				' The optional second number is created and committed the same way, but only the
				' first number raises the counter.
				spl = GetCorrectString(k.spojenie2, GetType(tKomunikacneCislo), "Cislo")
				If Not String.IsNullOrEmpty(spl) Then
					kc = uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse("Cislo = ?", spl))
					If kc Is Nothing Then
						kc = GetKomCislo(k.druh, spl, k.orgId)
						If kc IsNot Nothing Then uow.CommitTransaction()
					End If
				End If
				' The progress text shows the raw first number, before truncation.
				AplikaciaWin.SplashUpdate("Import kontaktov", k.spojenie, i, False)
			Next
		Catch e As Exception
			i = 0
		End Try

		Return i > 0
	End Function

	''' <summary>
	''' The same Helios ID is searched as both an organization and a branch; when both exist, the
	''' number is attached to both, and when neither exists, Nothing is returned and the caller
	''' commits nothing.
	''' </summary>
	Private Function GetKomCislo(lDruhSpojenia As Short, lSpojenie As String, lOrgId As Int32) As tKomunikacneCislo
		Dim ec As tOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("IdOrganizacie = ?", lOrgId))
		Dim prev As tPrevadzka = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("IdPrevadzky = ?", lOrgId))
		If ec Is Nothing AndAlso prev Is Nothing Then Return Nothing
		Dim res As New tKomunikacneCislo(uow)
		Select Case lDruhSpojenia
			Case 1
				' Type IDs follow druh: 1 maps to TypID 1, 2 to TypID 2, and every other value to
				' TypID 4.
				res.TypCisla = (From typ In New XPQuery(Of tTypCisla)(uow) Where typ.TypID = 1 Select typ).SingleOrDefault
			Case 2
				res.TypCisla = (From typ In New XPQuery(Of tTypCisla)(uow) Where typ.TypID = 2 Select typ).SingleOrDefault
			Case Else
				res.TypCisla = (From typ In New XPQuery(Of tTypCisla)(uow) Where typ.TypID = 4 Select typ).SingleOrDefault
		End Select

		res.Cislo = lSpojenie
		SetKontaktForOrg(lDruhSpojenia, res, ec, prev)
		Return res
	End Function

	''' <summary>
	''' Adds the number to each owner's list and also sets it as that owner's current phone, mobile
	''' or mail, replacing any earlier value in that slot.
	''' </summary>
	Private Sub SetKontaktForOrg(lDruhSpojenia As Short, res As tKomunikacneCislo, lOrganizacia As tOrganizacia, lPrevadzka As tPrevadzka)
		If lOrganizacia Is Nothing AndAlso lPrevadzka Is Nothing Then Return
		If lOrganizacia IsNot Nothing Then
			lOrganizacia.KomunikacnyZoznam.Add(res)
			Select Case lDruhSpojenia
				Case 1
					lOrganizacia.Telefon = res
				Case 2
					lOrganizacia.Mobil = res
				Case Else
					lOrganizacia.Mail = res
			End Select
		End If
		If lPrevadzka IsNot Nothing Then
			lPrevadzka.KomunikacnyZoznam.Add(res)
			Select Case lDruhSpojenia
				Case 1
					lPrevadzka.Telefon = res
				Case 2
					lPrevadzka.Mobil = res
				Case Else
					lPrevadzka.Mail = res
			End Select
		End If
	End Sub


	Private Function ImportOsoby(lOsobyHelios As List(Of SelectedOsoba)) As Boolean
		Dim i As Integer = 0
		Try
			For Each so As SelectedOsoba In lOsobyHelios
				' Persons are identified by the Helios ID kept in Tag1, so rerunning the import
				' does not duplicate them.
				Dim ec = uow.FindObject(Of tOsoba)(CriteriaOperator.Parse("Tag1 = ?", so.ososba.ID))
				If ec Is Nothing Then
					ec = GetOsoba(so.ososba, GetCorrectString(so.kontCislo, GetType(tKomunikacneCislo), "Cislo"), so.orgId)
					If ec IsNot Nothing Then
						uow.CommitTransaction()
						i += 1
					End If
					' Progress is refreshed even when GetOsoba returns Nothing, and the counter
					' stays unchanged in that case.
					AplikaciaWin.SplashUpdate("Import kontaktných osôb", so.ososba.PrijmeniJmenoTituly, i, False)
				End If
			Next
		Catch e As Exception
			i = 0
		End Try

		Return i > 0
	End Function

	Private Function GetOsoba(lTabOsoba As TabCisKO, lSpojenie As String, lOrgId As Int32) As tOsoba
		' Needs the contact number to be imported first; the branch is searched only when no
		' organization has that ID, so a person gets an organization or a branch, never both.
		Dim kc = uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse("Cislo = ?", lSpojenie))
		Dim org As tOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("IdOrganizacie = ?", lOrgId))
		Dim prev As tPrevadzka = Nothing
		If org Is Nothing Then
			prev = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("IdPrevadzky = ?", lOrgId))
		End If
		If kc Is Nothing OrElse org Is Nothing AndAlso prev Is Nothing Then Return Nothing
		Dim res As New tOsoba(uow) With {.Tag1 = lTabOsoba.ID.ToString()}
		res.COP = lTabOsoba.CisloOP
		res.Meno = lTabOsoba.Jmeno
		res.Priezvisko = lTabOsoba.Prijmeni
		res.Titul = GetTitul(lTabOsoba.TitulPred)
		res.TitulZa = GetTitulZa(lTabOsoba.TitulZa)
		res.Organizacia = org
		res.Prevadzka = prev
		' The link is set on the number, which now points back to the person.
		kc.Osoba = res
		Return res
	End Function

	''' <summary>
	''' Finds a pre-nominal title by exact text or creates one whose code is the largest existing
	''' code plus one, so if the largest is 7 the new code is "8"; an empty input gives no title.
	''' </summary>
	Private Function GetTitul(lTitul As String) As tTitul
		Dim hladanyTitul = lTitul
		If String.IsNullOrEmpty(hladanyTitul) Then Return Nothing
		Dim res As tTitul = (From t In New XPQuery(Of tTitul)(uow) Where t.Titul = hladanyTitul Select t).SingleOrDefault
		If res Is Nothing Then
			res = New tTitul(uow) With {
				.Titul = hladanyTitul,
				.TitulPopis = hladanyTitul,
				.TitulKod = (CInt((From t In New XPQuery(Of tTitul)(uow) Select t.TitulKod).Max()) + 1).ToString()
			}
		End If
		Return res
	End Function

	''' <summary>
	''' Same lookup-or-create rule as GetTitul, applied to post-nominal titles.
	''' </summary>
	Private Function GetTitulZa(lTitulZa As String) As tTitulZa
		Dim hladanyTitulZa = lTitulZa
		If String.IsNullOrEmpty(hladanyTitulZa) Then Return Nothing
		Dim res As tTitulZa = (From t In New XPQuery(Of tTitulZa)(uow) Where t.TitulZa = hladanyTitulZa Select t).SingleOrDefault
		If res Is Nothing Then
			res = New tTitulZa(uow) With {
				.TitulZa = hladanyTitulZa,
				.TitulZaPopis = hladanyTitulZa,
				.TitulZaKod = (CInt((From t In New XPQuery(Of tTitulZa)(uow) Select t.TitulZaKod).Max()) + 1).ToString()
			}
		End If
		Return res
	End Function

	Private Function ImportZariadeniaOrganizacie(lZariadeniaHelios As List(Of ZariadenieHelios), lOrganizacieHelios As List(Of SelectedMajitel), lPrevadzkyHelios As List(Of SelectedProvozovatel)) As Boolean
		Dim i As Integer = 0
		AplikaciaWin.SplashUpdate("Import organizácií do zariadení", String.Empty, i, False)
		Try
			Dim tHeliosKarty = heliosDC.TabSvSKartas
			' Skips cards whose identifier is empty or starts with PK or HM, and cards whose
			' CisloNO ends with b.
			Dim karty As List(Of TabSvSKarta) = (From karta In tHeliosKarty Where Not karta.IdentCislo.StartsWith("PK") AndAlso Not karta.IdentCislo.StartsWith("HM") AndAlso karta.IdentCislo <> String.Empty AndAlso Not karta.CisloNO.EndsWith("b") Select karta).ToList()
			For Each tz As TabSvSKarta In karty
				Dim aktKarta = tz
				Dim ecz As tZariadenie = uow.FindObject(Of tZariadenie)(CriteriaOperator.Parse("EvidencneCislo = ?", aktKarta.IdentCislo))
				' Only devices that are already in EcoSun and still lack an organization or a
				' branch are linked.
				If ecz IsNot Nothing AndAlso (ecz.Organizacia Is Nothing Or ecz.Prevadzka Is Nothing) Then
					Dim org As SelectedMajitel = lOrganizacieHelios.Find(Function(x As SelectedMajitel) x.majitel.IDHlavicka = aktKarta.ID)
					Dim prev As SelectedProvozovatel = lPrevadzkyHelios.Find(Function(x As SelectedProvozovatel) x.provozovatel.IDHlavicka = aktKarta.ID)
					' A branch is linked only when an owner was found, and a branch missing from
					' EcoSun is created from the operator's Helios row.
					If org IsNot Nothing Then
						Dim ec As tOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("IdOrganizacie = ?", org.organizacia.ID))
						If ec IsNot Nothing Then ec.Zariadenia.Add(ecz)
						If prev IsNot Nothing Then
							Dim p As tPrevadzka = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("IdPrevadzky = ?", prev.organizacia.ID))
							If p Is Nothing Then p = GetPrevadzka(prev.organizacia)
							p.Zariadenia.Add(ecz)
							ec.Prevadzky.Add(p)
						End If
					End If
					' The counter grows for every device checked, even when no owner matched.
					i += 1
					AplikaciaWin.SplashUpdate("Import zariadení", ecz.Nazov, i, False)
					uow.CommitChanges()
				End If
			Next
		Catch e As Exception
			i = 0
		End Try

		Return i > 0
	End Function

	Private Function ImportZariadenia(lZariadeniaHelios As List(Of ZariadenieHelios)) As Boolean
		Dim i As Integer = 0
		AplikaciaWin.SplashUpdate("Import zariadení", String.Empty, i, False)
		Try
			For Each so As ZariadenieHelios In lZariadeniaHelios
				' Each device gets its own transaction; if no device is found or built it is
				' rolled back, so a failure leaves no partial object.
				uow.BeginTransaction()
				Dim ecz As tZariadenie = uow.FindObject(Of tZariadenie)(CriteriaOperator.Parse("EvidencneCislo = ?", so.zariadenie.IdentCislo))
				If ecz Is Nothing Then ecz = GetZariadenie(so.zariadenie, so.nazovZariadenia)
				If ecz IsNot Nothing Then
					uow.CommitTransaction()
					i += 1
				Else
					uow.RollbackTransaction()
				End If
				AplikaciaWin.SplashUpdate("Import zariadení", so.nazovZariadenia, i, False)
			Next
		Catch e As Exception
			i = 0
		End Try

		Return i > 0
	End Function

	''' <summary>
	''' The identifier fills both the registration number and the contract number, and the card's
	''' CisloNO is kept in Tag1.
	''' </summary>
	Private Function GetZariadenie(lTabZariad As TabSvSKarta, lNazov As String) As tZariadenie
		Dim res As New tZariadenie(uow)
		res.EvidencneCislo = lTabZariad.IdentCislo
		res.Nazov = lNazov
		res.CisloZmluvy = lTabZariad.IdentCislo
		res.Tag1 = lTabZariad.CisloNO
		res.SerioveCislo = lTabZariad.VyrobniCislo

		If lTabZariad.DatumVyroby IsNot Nothing Then
			res.DatumNadobudnutia = lTabZariad.DatumVyroby.Value
			res.ZarukaZaciatok = res.DatumNadobudnutia
			' DateDiff by month counts month boundaries crossed, so from the 31st of one month to
			' the 1st of the next gives 1 month of warranty.
			If lTabZariad.DatumZarukyDo IsNot Nothing Then res.Zaruka = CInt(DateDiff(DateInterval.Month, res.ZarukaZaciatok, lTabZariad.DatumZarukyDo.Value))
		End If

		res.PoznamkaText = lTabZariad.Poznamka
		Return res
	End Function

	Private Function ImportTechnici(lTechniciZariadeni As List(Of TechnikZariadenia)) As Boolean
		Dim i As Integer = 0
		AplikaciaWin.SplashUpdate("Import technikov zariadení", String.Empty, i, False)
		Try
			For Each tz As TechnikZariadenia In lTechniciZariadeni
				' Devices are found by registration number; a found device is committed and
				' counted even when no technician name is given.
				Dim cat As tZariadenie = uow.FindObject(Of tZariadenie)(CriteriaOperator.Parse("EvidencneCislo = ?", tz.zariadenieEC))
				If cat IsNot Nothing Then
					If tz.technikMeno IsNot Nothing Then
						cat.Technik = GetUzivatel(tz.technikMeno)
					End If
					uow.CommitTransaction()
					i += 1
				End If
				AplikaciaWin.SplashUpdate("Import technikov zariadení", tz.technikMeno, i, False)
			Next
		Catch e As Exception
			i = 0
		End Try

		Return i > 0
	End Function

	''' <summary>
	''' Finds or creates the user group with login Technici; a new group is saved by the caller's
	''' commit.
	''' </summary>
	Private Function GetSkupina() As tUzivatelSkupina
		Dim res As tUzivatelSkupina = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = 'Technici'"))
		If res Is Nothing Then
			res = New tUzivatelSkupina(uow) With {.LoginMeno = "Technici"}
		End If
		Return res
	End Function

	''' <summary>
	''' The first space-separated word is both login and surname and the second is the first name,
	''' so "X Y Z" gives login X, name Y, and Z is dropped; an existing login is reused.
	''' </summary>
	Private Function GetUzivatel(lTechnikNazov As String) As tUzivatel
		If String.IsNullOrEmpty(lTechnikNazov) Then Return Nothing
		Dim ar = lTechnikNazov.Split(" "c)
		Dim res As tUzivatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", ar(0)))
		If res Is Nothing Then
			res = New tUzivatel(uow) With {.Skupina = GetSkupina(), .LoginMeno = ar(0), .Priezvisko = ar(0)}
			If ar.Length > 1 Then
				res.Meno = ar(1)
			End If
		End If
		Return res
	End Function

	Private Function ImportTypyAktivit(lTypyAktivit As List(Of TabTypKontJed)) As Boolean
		Dim i As Integer = 0
		AplikaciaWin.SplashUpdate("Import typov aktivít", String.Empty, i, False)
		Try
			' If type S1 already exists, the types are treated as imported and True is returned
			' without touching the list.
			Dim cat As tTypAktivity = uow.FindObject(Of tTypAktivity)(CriteriaOperator.Parse("Nazov = 'S1'"))
			If cat IsNot Nothing Then Return True
			For Each tta As TabTypKontJed In lTypyAktivit
				cat = New tTypAktivity(uow) With {.Nazov = tta.Cislo, .PopisUloha = tta.Popis}
				uow.CommitTransaction()
				i += 1
				AplikaciaWin.SplashUpdate("Import typov aktivít", tta.Cislo & " - " & tta.Popis, i, False)
			Next
		Catch e As Exception
			i = 0
		End Try

		Return i > 0
	End Function

	Private Function ImportDispecing(lDispecingList As List(Of Dispecing), lOrganizacieHelios As List(Of SelectedMajitel), lPrevadzkyHelios As List(Of SelectedProvozovatel)) As Boolean
		Dim i As Integer = 0
		AplikaciaWin.SplashUpdate("Import dispečingu", String.Empty, i, False)
		Try
			For Each d As Dispecing In lDispecingList
				Dim aktDisp = d
				' A new task is created for every entry, with no check for an existing one; termin
				' must have a value or .Value throws and the method returns False.
				Dim disp As New tUloha(uow) With {.PlanAktivita = uow.FindObject(Of tTypAktivity)(CriteriaOperator.Parse("Nazov = ?", d.typ))}
				disp.Termin = d.termin.Value
				disp.Zodpovedny = GetUzivatel(d.technik)
				disp.Zariadenie = uow.FindObject(Of tZariadenie)(CriteriaOperator.Parse("EvidencneCislo = ?", d.zariadenieEC))

				Dim org As SelectedMajitel = lOrganizacieHelios.Find(Function(x As SelectedMajitel) x.majitel.IDHlavicka = aktDisp.hlavicka)
				If org IsNot Nothing Then
					Dim m As TabCisOrg = org.organizacia
					' When an owner matches hlavicka, an operator with the same hlavicka must also
					' exist; both are linked to the device, and the branch is linked to the
					' organization.
					Dim p As TabCisOrg = lPrevadzkyHelios.Find(Function(x As SelectedProvozovatel) x.provozovatel.IDHlavicka = aktDisp.hlavicka).organizacia
					disp.Organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("IdOrganizacie = ?", m.ID))
					disp.Organizacia.Zariadenia.Add(disp.Zariadenie)
					disp.Prevadzka = GetPrevadzka(p)
					disp.Prevadzka.Zariadenia.Add(disp.Zariadenie)
					disp.Organizacia.Prevadzky.Add(disp.Prevadzka)
				End If

				' Entries with a completion date are marked done, and the planned activity and the
				' responsible user become the performed activity and the performer.
				If d.datum IsNot Nothing Then
					disp.Dokoncene = True
					disp.Aktivita = disp.PlanAktivita
					disp.PopisAktivity = d.popisAktivity
					disp.Datum = d.datum.Value
					disp.Vykonal = disp.Zodpovedny
				End If
				uow.CommitTransaction()
				i += 1
				AplikaciaWin.SplashUpdate("Import dispečingu", disp.Zadanie, i, False)
			Next
		Catch e As Exception
			i = 0
		End Try

		Return i > 0
	End Function

	''' <summary>
	''' Empty or Nothing becomes String.Empty; longer text is cut to the property's maximum size, so
	''' with a limit of 10 a 14-character value keeps its first 10 characters.
	''' </summary>
	Private Function GetCorrectString(lInputString As String, lType As Type, lFieldname As String) As String
		If String.IsNullOrEmpty(lInputString) Then Return String.Empty
		Dim l As Integer = uow.AplikaciaData.GetMaxPropertySize(lType, lFieldname, False)
		If lInputString.Length > l Then Return lInputString.Substring(0, l)
		Return lInputString
	End Function
End Class
