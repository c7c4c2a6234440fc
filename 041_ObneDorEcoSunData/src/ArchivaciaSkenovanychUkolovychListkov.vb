' Moves tickets of type SkenovanyPopriVyrabaniVRealnomCase for a day range from the main
' tUkolovyListok table into tUkolovyListokArchiv and back again. ArchivujZaObdobie and
' VratZaObdobie work in batches of up to VelkostDavky oids. Each batch opens a fresh unit of work
' and hands it to Archivuj or VratZArchivu. Those two check each ticket, create its counterpart
' under the same Oid, copy every field, delete the source and commit once per batch. Every path
' first calls OverRozsah, and the duplicate checks depend on a ticket keeping its Oid on both
' sides.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public NotInheritable Class ArchivaciaSkenovanychUkolovychListkov

	''' <summary>
	''' Each loop pass handles at most this many oids in one unit of work and one commit. For
	''' example, 250 matching tickets take passes of 100, 100 and 50, then a final empty query ends
	''' the loop.
	''' </summary>
	Private Const VelkostDavky As Integer = 100

	''' <summary>
	''' Private constructor: the class has only shared members and is never instantiated.
	''' </summary>
	Private Sub New
	End Sub

	''' <summary>
	''' Returns the total number archived across all batches. The loop stops only when the query
	''' finds nothing, so each batch must remove its rows from tUkolovyListok, or the same oids
	''' would be picked again on the next pass.
	''' </summary>
	Public Shared Function ArchivujZaObdobie(ByVal app As AplikaciaDataEcosun, ByVal datumOd As DateTime, ByVal datumDo As DateTime) As Integer
		If app Is Nothing Then Throw New ArgumentNullException("app")

		Dim spolu As Integer = 0

		Do
			Using uow As New UnitOfWorkEcoSun(app)
				' Without this check an inverted range would just give an empty query and return 0
				' instead of throwing.
				OverRozsah(uow, datumOd, datumDo)
				' Makes the query's upper bound exclusive. A datumDo at 09:00 becomes midnight at
				' the start of the following day, so a ticket at 23:30 on the datumDo day is still
				' included, the same day-based range Archivuj applies.
				Dim datumDoDna As DateTime = datumDo.Date.AddDays(1.0)
				Dim oids As List(Of Guid) =
				 (From x In New XPQuery(Of tUkolovyListok)(uow)
				  Where x.Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase AndAlso x.Datum >= datumOd.Date AndAlso x.Datum < datumDoDna
				  Select x.Oid).Take(VelkostDavky).ToList()

				If oids.Count = 0 Then
					Exit Do
				End If

				Try
					spolu += Archivuj(uow, oids, datumOd, datumDo)
				Catch ex As Exception
					Throw New InvalidOperationException(String.Format("Predchádzajúce dávky archivovali {0} lístkov. {1}", spolu, ex.Message), ex)
				End Try
			End Using
		Loop

		Return spolu
	End Function

	''' <summary>
	''' Mirror of ArchivujZaObdobie that reads tUkolovyListokArchiv and returns how many tickets
	''' were restored. It relies on VratZArchivu removing each batch from the archive so that the
	''' loop ends.
	''' </summary>
	Public Shared Function VratZaObdobie(ByVal app As AplikaciaDataEcosun, ByVal datumOd As DateTime, ByVal datumDo As DateTime) As Integer
		If app Is Nothing Then Throw New ArgumentNullException("app")

		Dim spolu As Integer = 0

		Do
			Using uow As New UnitOfWorkEcoSun(app)
				OverRozsah(uow, datumOd, datumDo)
				Dim datumDoDna As DateTime = datumDo.Date.AddDays(1.0)
				Dim oids As List(Of Guid) =
				 (From x In New XPQuery(Of tUkolovyListokArchiv)(uow)
				  Where x.Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase AndAlso x.Datum >= datumOd.Date AndAlso x.Datum < datumDoDna
				  Select x.Oid).Take(VelkostDavky).ToList()

				If oids.Count = 0 Then
					Exit Do
				End If

				Try
					spolu += VratZArchivu(uow, oids, datumOd, datumDo)
				Catch ex As Exception
					Throw New InvalidOperationException(String.Format("Predchádzajúce dávky vrátili {0} lístkov. {1}", spolu, ex.Message), ex)
				End Try
			End Using
		Loop

		Return spolu
	End Function

	''' <summary>
	''' Archives the given oids in the caller's unit of work and returns the count moved. Duplicate
	''' oids are collapsed and tickets outside the range are skipped silently. A missing ticket, a
	''' wrong type, linked records, an existing archive row or a failed delete throws, which
	''' abandons the whole batch before the commit.
	''' </summary>
	Public Shared Function Archivuj(ByVal uow As UnitOfWorkEcoSun, ByVal oids As IEnumerable(Of Guid), ByVal datumOd As DateTime, ByVal datumDo As DateTime) As Integer
		OverRozsah(uow, datumOd, datumDo)

		If oids Is Nothing Then Throw New ArgumentNullException("oids")

		uow.OdmietnutZlucenieKonfliktov = True
		' With optimistic locking, the commit fails if a loaded row was changed elsewhere after it
		' was read.
		DirectCast(uow, Session).LockingOption = LockingOption.Optimistic

		Dim archivovane As Integer = 0
		Dim hotove As New List(Of Guid)()

		For Each oid As Guid In oids.Distinct()
			Dim listok As tUkolovyListok = DirectCast(uow, Session).GetObjectByKey(Of tUkolovyListok)(oid)

			If listok Is Nothing Then Throw New InvalidOperationException(String.Format("Mzdový lístok {0} sa už nenašiel.", oid))

			If listok.Typ <> eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
				Throw New InvalidOperationException("Archivovať možno iba skenované mzdové lístky.")
			End If

			' Compares by day, matching the half-open query range. Skipped tickets are neither
			' counted nor deleted.
			If listok.Datum.Date < datumOd.Date OrElse listok.Datum.Date > datumDo.Date Then
				Continue For
			End If

			' Tickets with RozpisZlych rows, a DennikDoklad, or either accounting flag set are
			' refused. The throw fails the whole batch, not only this ticket.
			If listok.RozpisZlych.Count > 0 OrElse listok.DennikDoklad IsNot Nothing OrElse listok.ZauctNNV OrElse listok.ZauctUNV Then
				Throw New InvalidOperationException(String.Format("Lístok {0} má nadväzujúce záznamy alebo účtovanie a nemožno ho archivovať.", listok.Cislo))
			End If

			If listok.PouzityInde() Then
				Throw New InvalidOperationException(String.Format("Lístok {0} je použitý v ďalších záznamoch a nemožno ho archivovať.", listok.Cislo))
			End If

			' The archive row created below takes this same Oid, so an existing archive object
			' with this key would collide with it.
			If DirectCast(uow, Session).GetObjectByKey(Of tUkolovyListokArchiv)(oid) IsNot Nothing Then
				Throw New InvalidOperationException(String.Format("Lístok {0} už je v archíve.", listok.Cislo))
			End If

			' The new archive object gets its flags and the source Oid before copying. The shared
			' key is what lets VratZArchivu recreate the main ticket under the same key later.
			Dim archiv As New tUkolovyListokArchiv(uow)
			archiv.NechcemOpravneniaDSN = True
			archiv.AplikacnaLogikaVypnuta = True
			archiv.NotSetLogVytvorenie = True
			archiv.Oid = listok.Oid

			KopirujDoArchivu(listok, archiv)

			listok.AplikacnaLogikaVypnuta = True
			listok.Delete()

			' A ticket counts as done only once its deletion is confirmed.
			If Not listok.IsDeleted Then
				Throw New InvalidOperationException(String.Format("Lístok {0} nemožno vymazať z hlavnej tabuľky.", listok.Cislo))
			End If

			hotove.Add(oid)
			archivovane += 1
		Next

		' One commit sends all archive inserts and main deletions together; when no ticket
		' qualified, nothing is committed.
		If archivovane > 0 Then
			uow.CommitChanges()

			' Runs after the commit and removes the rows for these oids that now have GCRecord
			' set. If this step fails, the archive rows stay committed; VratZArchivu clears such
			' leftovers before restoring.
			Try
				For Each oid As Guid In hotove
					DirectCast(uow, Session).Delete(Of tUkolovyListok)(CriteriaOperator.Parse("Oid = ? And GCRecord Is Not Null", oid))
				Next
			Catch ex As Exception
				Throw New InvalidOperationException("Lístky sú uložené v archíve, ale fyzické odstránenie z hlavnej tabuľky sa nepodarilo. Obnovte grid a kontaktujte správcu.", ex)
			End Try
		End If

		Return archivovane
	End Function

	''' <summary>
	''' Reverse of Archivuj, with the same distinct, range-skip, commit-once and
	''' throw-abandons-batch behaviour. Unlike Archivuj, it does not check for linked records.
	''' </summary>
	Public Shared Function VratZArchivu(ByVal uow As UnitOfWorkEcoSun, ByVal oids As IEnumerable(Of Guid), ByVal datumOd As DateTime, ByVal datumDo As DateTime) As Integer
		OverRozsah(uow, datumOd, datumDo)

		If oids Is Nothing Then Throw New ArgumentNullException("oids")

		uow.OdmietnutZlucenieKonfliktov = True
		DirectCast(uow, Session).LockingOption = LockingOption.Optimistic

		Dim vratene As Integer = 0

		For Each oid As Guid In oids.Distinct()
			Dim archiv As tUkolovyListokArchiv = DirectCast(uow, Session).GetObjectByKey(Of tUkolovyListokArchiv)(oid)

			If archiv Is Nothing Then Throw New InvalidOperationException(String.Format("Archívny lístok {0} sa už nenašiel.", oid))

			If archiv.Typ <> eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
				Throw New InvalidOperationException("Obnoviť možno iba skenované mzdové lístky.")
			End If

			If archiv.Datum.Date < datumOd.Date OrElse archiv.Datum.Date > datumDo.Date Then
				Continue For
			End If

			' Removes a marked-deleted main row with this Oid, such as one left when the physical
			' delete in Archivuj failed. After that, the next check throws only when a live ticket
			' already holds the key.
			DirectCast(uow, Session).Delete(Of tUkolovyListok)(CriteriaOperator.Parse("Oid = ? And GCRecord Is Not Null", oid))

			If DirectCast(uow, Session).GetObjectByKey(Of tUkolovyListok)(oid) IsNot Nothing Then
				Throw New InvalidOperationException(String.Format("Lístok {0} už existuje v hlavnej tabuľke.", archiv.Cislo))
			End If

			' The restored ticket has its flags and the archive Oid set before copying, so it
			' reappears under its original key.
			Dim listok As New tUkolovyListok(uow)
			listok.NechcemOpravneniaDSN = True
			listok.AplikacnaLogikaVypnuta = True
			listok.NotSetLogVytvorenie = True
			listok.PonechatCislo = True
			listok.Oid = archiv.Oid

			KopirujZArchivu(archiv, listok)

			archiv.NechcemOpravneniaDSN = True
			archiv.AplikacnaLogikaVypnuta = True
			archiv.Delete()

			If Not archiv.IsDeleted Then
				Throw New InvalidOperationException(String.Format("Lístok {0} nemožno odstrániť z archívu.", archiv.Cislo))
			End If

			vratene += 1
		Next

		' The restored tickets and the archive deletions are committed together.
		If vratene > 0 Then
			uow.CommitChanges()
		End If

		Return vratene
	End Function

	''' <summary>
	''' Compares days only, so datumOd at 18:00 and datumDo at 08:00 of the same day form a valid
	''' one-day range.
	''' </summary>
	Private Shared Sub OverRozsah(ByVal uow As UnitOfWorkEcoSun, ByVal datumOd As DateTime, ByVal datumDo As DateTime)
		If uow Is Nothing Then Throw New ArgumentNullException("uow")

		If datumOd.Date > datumDo.Date Then
			Throw New ArgumentException("Dátum od musí byť pred dátumom do.")
		End If
	End Sub

	''' <summary>
	''' Copies every business field except Oid, which the caller sets. A field added to both classes
	''' must be added here and in KopirujZArchivu, or a round trip through the archive loses it.
	''' </summary>
	Private Shared Sub KopirujDoArchivu(ByVal listok As tUkolovyListok, ByVal archiv As tUkolovyListokArchiv)
		archiv.PoradoveCislo = listok.PoradoveCislo
		archiv.Cislo = listok.Cislo
		archiv.Ean = listok.Ean
		archiv.VyrobnyPrikaz = listok.VyrobnyPrikaz
		archiv.Datum = listok.Datum
		archiv.HS = listok.HS
		archiv.Zmena = listok.Zmena
		archiv.TypZmeny = listok.TypZmeny
		archiv.Pracovnik = listok.Pracovnik
		archiv.CisloPracPomeru = listok.CisloPracPomeru
		archiv.CasZaZmenu = listok.CasZaZmenu
		archiv.CasPrestoje = listok.CasPrestoje
		archiv.Vyrobok = listok.Vyrobok
		archiv.OperaciaVN = listok.OperaciaVN
		archiv.VyrobnaOperacia = listok.VyrobnaOperacia
		archiv.NormoMinuty = listok.NormoMinuty
		archiv.Sadzba = listok.Sadzba
		archiv.KoeficientOperacie = listok.KoeficientOperacie
		archiv.NormoEura = listok.NormoEura
		archiv.KusyDobre = listok.KusyDobre
		archiv.KusyZle = listok.KusyZle
		archiv.KusyOpravene = listok.KusyOpravene
		archiv.PripravnyCas = listok.PripravnyCas
		archiv.JednotkovyCas = listok.JednotkovyCas
		archiv.PlanJednotkovyCas = listok.PlanJednotkovyCas
		archiv.PlanPripravnyCas = listok.PlanPripravnyCas
		archiv.CasZaOperaciu = listok.CasZaOperaciu
		archiv.MnozstvoCasuE = listok.MnozstvoCasuE
		archiv.Zaznam = listok.Zaznam
		archiv.DennikDoklad = listok.DennikDoklad
		archiv.Cena = listok.Cena
		archiv.PlanovanyDatum = listok.PlanovanyDatum
		archiv.PlanovanaOperacia = listok.PlanovanaOperacia
		archiv.PlanovanyPracovnik = listok.PlanovanyPracovnik
		archiv.PlanovanePoradie = listok.PlanovanePoradie
		archiv.CenaHusler = listok.CenaHusler
		archiv.MinutyHusler = listok.MinutyHusler
		archiv.MnozstvoHusler = listok.MnozstvoHusler
		archiv.ReziaOPN = listok.ReziaOPN
		archiv.ReziaVR = listok.ReziaVR
		archiv.Zakazka = listok.Zakazka
		archiv.ZauctNNV = listok.ZauctNNV
		archiv.ZauctUNV = listok.ZauctUNV
		archiv.Typ = listok.Typ
		archiv.SerioveCislo = listok.SerioveCislo
		archiv.CisloBoxu = listok.CisloBoxu
		archiv.CisloPanelu = listok.CisloPanelu
		archiv.SkenovaniePoznamka = listok.SkenovaniePoznamka
		KopirujSpolocnePolia(listok, archiv)
	End Sub

	''' <summary>
	''' Exact inverse of KopirujDoArchivu, with the same field list in the same order.
	''' </summary>
	Private Shared Sub KopirujZArchivu(ByVal archiv As tUkolovyListokArchiv, ByVal listok As tUkolovyListok)
		listok.PoradoveCislo = archiv.PoradoveCislo
		listok.Cislo = archiv.Cislo
		listok.Ean = archiv.Ean
		listok.VyrobnyPrikaz = archiv.VyrobnyPrikaz
		listok.Datum = archiv.Datum
		listok.HS = archiv.HS
		listok.Zmena = archiv.Zmena
		listok.TypZmeny = archiv.TypZmeny
		listok.Pracovnik = archiv.Pracovnik
		listok.CisloPracPomeru = archiv.CisloPracPomeru
		listok.CasZaZmenu = archiv.CasZaZmenu
		listok.CasPrestoje = archiv.CasPrestoje
		listok.Vyrobok = archiv.Vyrobok
		listok.OperaciaVN = archiv.OperaciaVN
		listok.VyrobnaOperacia = archiv.VyrobnaOperacia
		listok.NormoMinuty = archiv.NormoMinuty
		listok.Sadzba = archiv.Sadzba
		listok.KoeficientOperacie = archiv.KoeficientOperacie
		listok.NormoEura = archiv.NormoEura
		listok.KusyDobre = archiv.KusyDobre
		listok.KusyZle = archiv.KusyZle
		listok.KusyOpravene = archiv.KusyOpravene
		listok.PripravnyCas = archiv.PripravnyCas
		listok.JednotkovyCas = archiv.JednotkovyCas
		listok.PlanJednotkovyCas = archiv.PlanJednotkovyCas
		listok.PlanPripravnyCas = archiv.PlanPripravnyCas
		listok.CasZaOperaciu = archiv.CasZaOperaciu
		listok.MnozstvoCasuE = archiv.MnozstvoCasuE
		listok.Zaznam = archiv.Zaznam
		listok.DennikDoklad = archiv.DennikDoklad
		listok.Cena = archiv.Cena
		listok.PlanovanyDatum = archiv.PlanovanyDatum
		listok.PlanovanaOperacia = archiv.PlanovanaOperacia
		listok.PlanovanyPracovnik = archiv.PlanovanyPracovnik
		listok.PlanovanePoradie = archiv.PlanovanePoradie
		listok.CenaHusler = archiv.CenaHusler
		listok.MinutyHusler = archiv.MinutyHusler
		listok.MnozstvoHusler = archiv.MnozstvoHusler
		listok.ReziaOPN = archiv.ReziaOPN
		listok.ReziaVR = archiv.ReziaVR
		listok.Zakazka = archiv.Zakazka
		listok.ZauctNNV = archiv.ZauctNNV
		listok.ZauctUNV = archiv.ZauctUNV
		listok.Typ = archiv.Typ
		listok.SerioveCislo = archiv.SerioveCislo
		listok.CisloBoxu = archiv.CisloBoxu
		listok.CisloPanelu = archiv.CisloPanelu
		listok.SkenovaniePoznamka = archiv.SkenovaniePoznamka
		KopirujSpolocnePolia(archiv, listok)
	End Sub

	''' <summary>
	''' Copies the owner and audit fields held on the shared base XpoEcoSunRocna, so the moved
	''' record keeps its original creator, creation date and last-change stamps. Both callers set
	''' NotSetLogVytvorenie on the new object before this runs.
	''' </summary>
	Private Shared Sub KopirujSpolocnePolia(ByVal zdroj As XpoEcoSunRocna, ByVal ciel As XpoEcoSunRocna)
		ciel.VlastnikZaznamu = zdroj.VlastnikZaznamu
		ciel.LogVytvorilLogin = zdroj.LogVytvorilLogin
		ciel.LogDatumVytvorenia = zdroj.LogDatumVytvorenia
		ciel.LogZmenilLogin = zdroj.LogZmenilLogin
		ciel.LogDatumZmeny = zdroj.LogDatumZmeny
	End Sub

End Class
