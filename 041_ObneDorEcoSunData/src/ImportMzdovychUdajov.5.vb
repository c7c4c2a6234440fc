' Three import routines read Visual FoxPro tables from the "pamw\ExportEcosunNet" folder under a
' given root through the VFP OLE DB provider and rebuild the matching XPO records: quarterly
' bonuses for averages, absences and deviations. Each one returns quietly if its .dbf file is
' absent, turns deleted-row filtering off, and fills the shared adapter and ObneDorDSKmen fields.
' It then deletes the records an earlier import created, commits, and creates one object per live
' source row. Progress goes out through the Informuj event: -1 with the row total, -3 with a
' running count, and -2 when done.
Imports VfpOleDb
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class ImportMzdovychUdajov : Implements IDisposable

#Region "Public"

	''' <summary>
	''' Rebuilds imported quarterly bonus entries from qodmeny.dbf. Each source row is tied to an
	''' employment through osc = Cislo and creates at most one tPamPriemeryNaNahradu with Priemer 0
	''' and Importovane set.
	''' </summary>
	Public Sub importQOdmienPrePriemerPPU(ByVal lAdresaPam As String)

		Dim qQodmeny As String = lAdresaPam & "\pamw\ExportEcosunNet"

		' When the file is missing, the method returns before any delete, so records from an
		' earlier import stay in place.
		If Not My.Computer.FileSystem.FileExists(qQodmeny & "\qodmeny.dbf") Then Exit Sub

		Dim connectionString As String = "Provider=VFPOLEDB.1;Data Source=" & qQodmeny
		Dim selectCommand As String = String.Empty
		Dim cmd As OleDbCommand

		Using conn As New OleDbConnection(connectionString)
			conn.Open()

			' With Deleted off, FoxPro returns rows that are marked deleted as well, and deleted()
			' reports them in del_zaznam so the loop below can skip them.
			cmd = New OleDbCommand("Set Deleted Off", conn)
			cmd.ExecuteNonQuery()

			selectCommand = String.Format("SELECT deleted() as del_zaznam, osc, druh, kvartal, rok, odmena, nakvartal, obdobie FROM {0}\qodmeny", qQodmeny)
			adapter = New OleDbDataAdapter(selectCommand, conn)

			ObneDorDSKmen = New DataSet

			adapter.Fill(ObneDorDSKmen, "qodmeny")

			Dim dtXXX As DataTable = ObneDorDSKmen.Tables("qodmeny")
			Dim velkost As Integer = dtXXX.Rows.Count

			Dim uow As UnitOfWorkEcoSun

			uow = New UnitOfWorkEcoSun(AplikaciaData)

			Using uow

				RaiseEvent Informuj("Import kvartalnych odmien pre priemer PPU", String.Empty, String.Empty, -1, dtXXX.Rows.Count)

				Dim iRok As Integer = AplikaciaData.ROT.AppRok.Rok
				Dim iObdobie As Integer = AplikaciaData.ROT.Obdobie

				Dim listVymazPriemer As New List(Of tPamPriemeryNaNahradu)

				' Only imported entries of the application year whose Priemer is still 0 are
				' removed. Entries with a computed average, or entries from other years, survive
				' the re-import.
				Dim collPriemeryNaNahradu As XPCollectionSun =
				New XPCollectionSun(
				uow,
				GetType(tPamPriemeryNaNahradu),
				CriteriaOperator.Parse("Importovane=? And Rok=? And Priemer=?", True, iRok, 0),
				New SortProperty() {})

				Dim iCount As Integer = 0
				If collPriemeryNaNahradu IsNot Nothing Then

					' The objects are copied to a list first so that the deletes do not change the
					' collection while it is being enumerated.
					For Each vPriemer As tPamPriemeryNaNahradu In collPriemeryNaNahradu
						listVymazPriemer.Add(vPriemer)
					Next

					For Each vPriemer As tPamPriemeryNaNahradu In listVymazPriemer
						vPriemer.Delete()
						RaiseEvent Informuj("Mazanie importovaných kvartálnych odmien pre priemer PPU", String.Empty, String.Empty, -3, iCount)
					Next
					' The deletions are committed on their own. If a later row throws, the old
					' entries are already gone and the new ones are not saved.
					uow.CommitChanges()
				End If

				Dim iCount2 As Integer = 0
				For Each riadok As DataRow In dtXXX.Rows
					' Rows flagged as deleted in FoxPro are skipped, and they are not counted in
					' the progress total.
					Dim del1 As Boolean = riadok("del_zaznam")
					If del1 Then Continue For

					Dim strOsc As String = riadok("osc").ToString.Trim
					' These fields convert implicitly from trimmed text under the current culture.
					' An empty or non-numeric value throws and stops the whole import.
					Dim decOdmena As Decimal = riadok("odmena").ToString.Trim
					Dim decNaKvartal As Decimal = riadok("nakvartal").ToString.Trim
					Dim strObdobie As String = riadok("obdobie").ToString.Trim
					Dim strDruh As String = riadok("druh").ToString.Trim
					Dim iKvartal As Integer = riadok("kvartal").ToString.Trim
					Dim iRok1 As Integer = riadok("rok").ToString.Trim

					iCount = iCount + 1
					Dim vPracPomer As tPamPracovnyPomer = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", strOsc))
					Dim definiciaMzdovaPolozka As tDefiniciaMzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", strDruh))

					If vPracPomer IsNot Nothing Then

						' An entry that already matches employment, full bonus, year and quarter
						' is left unchanged. This includes entries with a non-zero Priemer that
						' survived the delete above.
						Dim vPriemer As tPamPriemeryNaNahradu = uow.FindObject(Of tPamPriemeryNaNahradu)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=?", "PracPomer", "KvartalnaOdmenaCela", "Rok", "Kvartal"), vPracPomer, decOdmena, iRok1, iKvartal))
						If vPriemer Is Nothing Then

							vPriemer = New tPamPriemeryNaNahradu(uow)
							vPriemer.PracPomer = vPracPomer
							vPriemer.Rok = iRok1
							vPriemer.Kvartal = iKvartal
							vPriemer.VyplateneZaObdobie = strObdobie
							vPriemer.KvartalnaOdmenaCela = decOdmena
							vPriemer.KvartalnaOdmena = decNaKvartal
							vPriemer.Priemer = 0
							vPriemer.Importovane = True

							If definiciaMzdovaPolozka IsNot Nothing Then
								' When the code is found, the text is "Kod Nazov" of the payroll
								' item. Otherwise the raw druh code is stored.
								vPriemer.Odchylka = String.Format("{0} {1}", definiciaMzdovaPolozka.Kod, definiciaMzdovaPolozka.Nazov)
							Else
								vPriemer.Odchylka = strDruh
							End If
						End If
					End If
					RaiseEvent Informuj("Import priemerov pre PPU", String.Empty, String.Empty, -3, iCount)
				Next

				' This single commit saves all new entries together.
				uow.CommitChanges()
				RaiseEvent Informuj("Import priemer pre PPU - OK", String.Empty, String.Empty, -2, 0)
			End Using
		End Using
		' The DataSet is disposed after the connection closes, but the field still refers to the
		' disposed object until the next import replaces it.
		ObneDorDSKmen.Dispose()
	End Sub

	''' <summary>
	''' Replaces every absence flagged ImportWinPAM with rows from nepritomnostfox.dbf. Each row
	''' whose osc matches an employment creates one tPamNepritomnost.
	''' </summary>
	Public Sub importNepritomnostiVFP(ByVal lAdresaPam As String)

		Dim pom As String = lAdresaPam & "\pamw"
		If Not My.Computer.FileSystem.FileExists(String.Format("{0}nepritomnostfox.dbf", pom & "\ExportEcosunNet\")) Then Exit Sub

		Dim connectionString As String = "Provider=VFPOLEDB.1;Data Source=" & pom
		Dim selectCommand As String = String.Empty
		Dim cmd As OleDbCommand

		Using conn As New OleDbConnection(connectionString)
			conn.Open()

			cmd = New OleDbCommand("Set Deleted Off", conn)
			cmd.ExecuteNonQuery()

			selectCommand = String.Format("SELECT deleted() as del_zaznam, osc,  druh, udaj_1, udaj_2, dochadz, mesiac, rok, od, do, kodnep FROM {0}nepritomnostfox", pom & "\ExportEcosunNet\")
			adapter = New OleDbDataAdapter(selectCommand, conn)

			ObneDorDSKmen = New DataSet

			adapter.Fill(ObneDorDSKmen, "nepritomnostfox")

			Dim dtXXX As DataTable = ObneDorDSKmen.Tables("nepritomnostfox")
			Dim velkost As Integer = dtXXX.Rows.Count

			Dim uow As UnitOfWorkEcoSun

			uow = New UnitOfWorkEcoSun(AplikaciaData)

			Using uow

				RaiseEvent Informuj("Import neprítomnosti", String.Empty, String.Empty, -1, dtXXX.Rows.Count)

				Dim listNepritomnosti As New List(Of tPamNepritomnost)

				' The filter has no year, so all previously imported absences are deleted,
				' whatever their period.
				Dim collNepritomnosti As XPCollectionSun =
				New XPCollectionSun(
				uow,
				GetType(tPamNepritomnost),
				CriteriaOperator.Parse("ImportWinPAM=?", True),
				New SortProperty() {})

				Dim iCount As Integer = 0
				If collNepritomnosti IsNot Nothing Then

					For Each povodnaNepritomnost As tPamNepritomnost In collNepritomnosti
						listNepritomnosti.Add(povodnaNepritomnost)
					Next

					For Each povodnaNepritomnost As tPamNepritomnost In listNepritomnosti
						povodnaNepritomnost.Delete()
						RaiseEvent Informuj("Mazanie pôvodných neprítomností", String.Empty, String.Empty, -3, iCount)
					Next

					uow.CommitChanges()
				End If

				Dim strMonth As String = String.Empty
				Dim iCount2 As Integer = 0

				Dim vNepritomnost As tPamNepritomnost = Nothing
				Dim vPracPomer As tPamPracovnyPomer = Nothing

				Dim UvaziemoDenneHodiny As Boolean = False

				For Each riadok As DataRow In dtXXX.Rows
					Dim del1 As Boolean = riadok("del_zaznam")
					If del1 Then Continue For

					Dim strOsc As String = riadok("osc").ToString.Trim
					Dim strDruh As String = riadok("druh").ToString.Trim
					Dim strKodNepritomnost As String = riadok("kodnep").ToString.Trim
					' The absence type stored below is the value Retazce.IbaCisla returns for the
					' kodnep text.
					Dim iKodNepritomnost As Integer = Retazce.IbaCisla(riadok("kodnep").ToString.Trim)
					Dim iMaxHodin As Integer = 0
					Dim decMaxHodin As Decimal = 0.00D
					UvaziemoDenneHodiny = False

					Dim Od As DateTime
					Dim Do1 As DateTime
					' A kodnep that starts with lowercase "d" marks an hourly absence, and its
					' hour count is read from udaj_1. Any other code is a date-range absence taken
					' from od and do. An empty kodnep makes Substring throw.
					If strKodNepritomnost.Substring(0, 1) = "d" Then
						iMaxHodin = iKodNepritomnost
						' A date equal to 12/30/1899 counts as empty and becomes the DateTime
						' default value.
						Od = IIf(CDate(riadok("do")) = #12/30/1899#, Nothing, riadok("do"))
						Do1 = IIf(CDate(riadok("do")) = #12/30/1899#, Nothing, riadok("do"))
						decMaxHodin = riadok("udaj_1").ToString.Trim
						UvaziemoDenneHodiny = True
					Else
						Od = IIf(CDate(riadok("od")) = #12/30/1899#, Nothing, riadok("od"))
						Do1 = IIf(CDate(riadok("do")) = #12/30/1899#, Nothing, riadok("do"))
					End If

					iCount = iCount + 1
					vNepritomnost = Nothing
					' A row whose osc matches no Cislo is still counted for progress, but it
					' creates nothing.
					vPracPomer = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", strOsc))
					If vPracPomer IsNot Nothing Then
						strMonth = String.Empty
						vNepritomnost = New tPamNepritomnost(uow)
						vNepritomnost.PracPomer = vPracPomer
						vNepritomnost.ImportWinPAM = True

						vNepritomnost.DruhNepritomnosti = iKodNepritomnost
						vNepritomnost.Popis = String.Format("{0} - ({1})", vNepritomnost.DruhNepritomnosti, strDruh)
						' Hours stay 0 for range absences. Only the "d" branch sets decMaxHodin.
						vNepritomnost.PocetHodin = 0
						If UvaziemoDenneHodiny Then
							vNepritomnost.PocetHodin = decMaxHodin
						End If

						vNepritomnost.ObdobieOd = Od
						vNepritomnost.ObdobieDo = Do1

						vNepritomnost.HodinovaNepritomnost = UvaziemoDenneHodiny

						' Save only registers the object in the unit of work. Nothing is written
						' until CommitChanges after the loop.
						vNepritomnost.Save()
					End If
					If Not String.IsNullOrEmpty(strMonth) Then
						RaiseEvent Informuj(strMonth, String.Empty, String.Empty, -4, 0)
						strMonth = String.Empty
					End If
					RaiseEvent Informuj("Import neprítomnosti", String.Empty, String.Empty, -3, iCount)
				Next

				uow.CommitChanges()
				RaiseEvent Informuj("Import neprítomnosti - OK", String.Empty, String.Empty, -2, 0)

			End Using
		End Using
		ObneDorDSKmen.Dispose()

	End Sub

	''' <summary>
	''' Replaces imported deviations with rows from odchylkyfox.dbf. Selected druh codes become
	''' one-day hourly absences, and the rest become deviations linked to a payroll item definition.
	''' </summary>
	Public Sub importOdchylokVFPAktualnehoRoka(ByVal lAdresaPam As String)

		Dim pom As String = lAdresaPam & "\pamw"
		If Not My.Computer.FileSystem.FileExists(String.Format("{0}odchylkyfox.dbf", pom & "\ExportEcosunNet\")) Then Exit Sub

		Dim connectionString As String = "Provider=VFPOLEDB.1;Data Source=" & pom
		Dim selectCommand As String = String.Empty
		Dim cmd As OleDbCommand
		' The global logging flag is saved here and restored after the connection closes, so the
		' mass delete and insert are not logged. This holds only if no exception skips the
		' restore.
		Dim logV As Boolean = GlobalData.WriteLogGlobal
		GlobalData.WriteLogGlobal = False

		Using conn As New OleDbConnection(connectionString)
			conn.Open()

			cmd = New OleDbCommand("Set Deleted Off", conn)
			cmd.ExecuteNonQuery()

			selectCommand = String.Format("SELECT deleted() as del_zaznam, osc,  druh, udaj_1, udaj_2, dochadz, mesiac, rok FROM {0}odchylkyfox", pom & "\ExportEcosunNet\")
			adapter = New OleDbDataAdapter(selectCommand, conn)

			ObneDorDSKmen = New DataSet

			adapter.Fill(ObneDorDSKmen, "odchylkyfox")

			Dim dtXXX As DataTable = ObneDorDSKmen.Tables("odchylkyfox")
			Dim velkost As Integer = dtXXX.Rows.Count

			Dim uow As UnitOfWorkEcoSun

			uow = New UnitOfWorkEcoSun(AplikaciaData)

			Using uow

				RaiseEvent Informuj("Import odchýlok", String.Empty, String.Empty, -1, dtXXX.Rows.Count)

				GlobalData.WriteLogGlobal = False

				Dim listPomOdchylky As New List(Of tPamOdchylky)

				Dim collPomOdchylky As XPCollectionSun =
				New XPCollectionSun(
				uow,
				GetType(tPamOdchylky),
				CriteriaOperator.Parse("ImportWinPAM=?", True),
				New SortProperty() {})

				Dim iCount As Integer = 0
				If collPomOdchylky IsNot Nothing Then

					For Each odchylka As tPamOdchylky In collPomOdchylky
						listPomOdchylky.Add(odchylka)
					Next

					For Each odchylka As tPamOdchylky In listPomOdchylky
						' Logging is also switched off on each object before it is deleted.
						odchylka.WriteLog = False
						odchylka.Delete()
						RaiseEvent Informuj("Mazanie pôvodných odchýlok", String.Empty, String.Empty, -3, iCount)
					Next

					uow.CommitChanges()
				End If

				Dim strMonth As String = String.Empty
				Dim iCount2 As Integer = 0

				For Each riadok As DataRow In dtXXX.Rows
					Dim del1 As Boolean = riadok("del_zaznam")
					If del1 Then Continue For

					Dim strOsc As String = riadok("osc").ToString.Trim
					Dim strDruh As String = riadok("druh").ToString.Trim

					' These codes are dropped before counting, so they do not show in the progress
					' count either.
					Select Case strDruh
						Case "18701", "20", "27"
							Continue For
						Case Else
					End Select

					Dim decUdaj1 As Decimal = riadok("udaj_1").ToString.Trim
					Dim decUdaj2 As Decimal = riadok("udaj_2").ToString.Trim
					Dim strDochadz As String = riadok("dochadz").ToString.Trim
					Dim iMesiac As Integer = riadok("mesiac").ToString.Trim
					Dim iRok As Integer = riadok("rok").ToString.Trim

					iCount = iCount + 1
					Dim vOdchylka As tPamOdchylky = Nothing
					Dim vNepritomnost As tPamNepritomnost = Nothing
					Dim vPracPomer As tPamPracovnyPomer = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", strOsc))
					If vPracPomer IsNot Nothing Then
						Dim definiciaMzdovaPolozka As tDefiniciaMzdovaPolozka = Nothing
						strMonth = String.Empty

						' For the listed codes definiciaMzdovaPolozka stays Nothing, so these rows
						' never create a deviation, only an absence.
						Select Case strDruh
							Case "1009", "1010", "1012", "1014", "1015", "1016", "1017", "1018", "1019", "1026", "1086", "1011", "1036"

								' A zero month, year or udaj_2 would not give a valid date, so the
								' row is skipped.
								If iMesiac <> 0 AndAlso iRok <> 0 AndAlso decUdaj2 <> 0 Then

									vNepritomnost = New tPamNepritomnost(uow)
									vNepritomnost.PracPomer = vPracPomer
									vNepritomnost.ImportWinPAM = True
									vNepritomnost.Popis = String.Format("Neprítomnosť - {0}", strDruh)
									vNepritomnost.HodinovaNepritomnost = True
									vNepritomnost.DruhNepritomnosti = CInt(strDruh)
									' udaj_2 is used as the day, and Convert.ToInt32 rounds it
									' half to even. For example, mesiac 3 and udaj_2 14 give day
									' 14 of month 3 of rok, with the same date for start and end
									' and udaj_1 as the hours. A day outside the month throws.
									vNepritomnost.ObdobieOd = New Date(iRok, iMesiac, Convert.ToInt32(decUdaj2))
									vNepritomnost.ObdobieDo = vNepritomnost.ObdobieOd
									vNepritomnost.PocetHodin = decUdaj1
									vNepritomnost.Save()
								End If

							Case Else
								definiciaMzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", strDruh))
						End Select

						' A druh with no matching Kod in the payroll item definitions creates
						' nothing.
						If definiciaMzdovaPolozka IsNot Nothing Then
							vOdchylka = New tPamOdchylky(uow)
							vOdchylka.Odchylka = definiciaMzdovaPolozka
							vOdchylka.PracPomer = vPracPomer
							vOdchylka.iMesiac = iMesiac
							vOdchylka.iRok = iRok
							vOdchylka.Hodnota1 = decUdaj1
							vOdchylka.Hodnota2 = decUdaj2
							vOdchylka.GenerovanaProgramom = False
							vOdchylka.ImportWinPAM = True
							' ImportDochadzky records only whether the dochadz column had any
							' text.
							If String.IsNullOrEmpty(strDochadz) Then
								vOdchylka.ImportDochadzky = False
							Else
								vOdchylka.ImportDochadzky = True
							End If
							vOdchylka.Save()
						End If
						If Not String.IsNullOrEmpty(strMonth) Then
							RaiseEvent Informuj(strMonth, String.Empty, String.Empty, -4, 0)
							strMonth = String.Empty
						End If
					End If
					RaiseEvent Informuj("Import odchýlok", String.Empty, String.Empty, -3, iCount)
					' Committing after every row keeps rows processed so far saved if a later row
					' throws.
					uow.CommitChanges()
				Next

				uow.CommitChanges()
				RaiseEvent Informuj("Import Odchýlok - OK", String.Empty, String.Empty, -2, 0)
			End Using
		End Using
		' Restores the logging flag saved at the start.
		GlobalData.WriteLogGlobal = logV
		ObneDorDSKmen.Dispose()

	End Sub

#End Region

End Class
