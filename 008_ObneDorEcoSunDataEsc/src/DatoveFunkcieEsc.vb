' Seeds and updates lookup tables through DevExpress XPO units of work, and finds the previous
' trip of a vehicle. ImportCiselnikovEsc is the entry point: it builds permissions, optionally
' imports statistics, calls CiselnikyEsc and then adds holidays for the current year. CiselnikyEsc
' loads rates from XML files when they exist and then runs the table methods in a fixed order.
' Each method opens its own UnitOfWorkEcoSun, looks a row up by its key and creates it only if
' missing, then commits. Several methods first rename old codes and commit, so that the lookups
' which follow match the renamed rows.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports System.Xml
Imports System.Globalization
''' <summary>
''' All members are Shared and no state is kept between calls; each method works only from the
''' AplikaciaData and units of work passed to it or created inside it.
''' </summary>
Public Class DatoveFunkcieEsc

	''' <summary>
	''' Returns the trip of the same vehicle with the latest SCPrichod, or Nothing when the trip has
	''' no vehicle or no other trip qualifies.
	''' </summary>
	Public Shared Function DajPoslednuJazdu(ByVal in_Uow As UnitOfWorkSun,
		ByVal in_object As XPObjectObneDor) As tSluzobnaCesta

		Dim mSC As tSluzobnaCesta = Nothing

		' Implicit narrowing conversion, so in_object must really be a tSluzobnaCesta or the
		' assignment throws InvalidCastException at run time.
		Dim mVeh As tSluzobnaCesta = in_object
		If mVeh.SCVozidlo Is Nothing Then
			Return mSC
		End If

		' A new record is compared with every trip of the vehicle. A saved record is compared only
		' with trips that left before it: with departures on the 3rd, 5th and 7th and the current
		' trip on the 7th, only the trips of the 3rd and 5th are candidates, and the one whose
		' SCPrichod is later wins.
		If in_object.NovyZaznam Then
			mSC = (From c In New XPQuery(Of tSluzobnaCesta)(in_Uow)
					Where c.SCVozidlo.Oid = mVeh.SCVozidlo.Oid
					Order By c.SCPrichod Descending
					Select c).FirstOrDefault()
		Else
			mSC = (From c In New XPQuery(Of tSluzobnaCesta)(in_Uow)
					Where c.SCVozidlo.Oid = mVeh.SCVozidlo.Oid And
						c.SCOdchod < mVeh.SCOdchod
					Order By c.SCPrichod Descending
					Select c).FirstOrDefault()
		End If

		Return mSC
	End Function

	Public Shared Sub ImportCiselnikovEsc(ByVal lAplikaciaData As AplikaciaData,
		ByVal lkonverzie As Konverzie,
		ByVal lenRocne As eRocneKonverzie)

		' The whole import is skipped when lenRocne equals eRocneKonverzie.Ano.
		If lenRocne <> eRocneKonverzie.Ano Then

			EscOpravnenia.VytvorCiselnikOpravneni(lAplikaciaData)
			Dim lXmlDoc As New XmlDocument
			Dim lUnitOfWork = New UnitOfWorkEcoSun(lAplikaciaData)
			Dim lSK_STCxml As New StatistickeCiselnikyXML(lXmlDoc, lUnitOfWork)

			' The statistics import runs only when a Konverzie object is supplied; the rest of the
			' import runs either way.
			If Not lkonverzie Is Nothing Then
				lSK_STCxml.ImportCiselnikovStatistika(lAplikaciaData, lkonverzie)
			End If

			Call CiselnikyEsc(lAplikaciaData)

			' Holidays are added only for the year taken from the system clock at the moment of
			' the call.
			Call DatoveFunkcieEcosun.DoplnSviatky(Now.Year, lAplikaciaData)

		End If

	End Sub
	''' <summary>
	''' Fallback used by CiselnikyEsc when the STRAVASK XML file is absent; it builds the fixed rows
	''' in its own unit of work and commits them once.
	''' </summary>
	Private Shared Sub SKStravne(ByVal in_AplikaciaData As AplikaciaData)

		Using in_Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(in_AplikaciaData)
			KontrolaPreDatum(in_Uow, New Date(2025, 4, 1))
			in_Uow.CommitChanges()
		End Using
	End Sub
	''' <summary>
	''' Each of the three blocks searches by StravaDatumOd and StravaCasOd and creates a row only
	''' when none is found. Existing rows keep their StravaCasDo and StravaVyska, so running this
	''' again changes nothing. The bands 5–12, 12–18 and 18–24 follow one another with no gap.
	''' </summary>
	Private Shared Sub KontrolaPreDatum(in_Uow As UnitOfWorkEcoSun,
										in_DatumNaKontrolu As Date)
		Dim mStrava As tStravaSk

		mStrava = in_Uow.FindObject(Of tStravaSk)(CriteriaOperator.Parse(
			String.Format("{0}=? And {1}=?", "StravaDatumOd", "StravaCasOd"),
			in_DatumNaKontrolu, 5))

		If mStrava Is Nothing Then
			mStrava = New tStravaSk(in_Uow) With {
			.StravaDatumOd = in_DatumNaKontrolu,
			.StravaCasOd = 5D,
			.StravaCasDo = 12D,
			.StravaVyska = 8.8D
			}
		End If

		mStrava = in_Uow.FindObject(Of tStravaSk)(CriteriaOperator.Parse(
			String.Format("{0}=? And {1}=?", "StravaDatumOd", "StravaCasOd"),
			in_DatumNaKontrolu, 12))

		If mStrava Is Nothing Then
			mStrava = New tStravaSk(in_Uow) With {
			.StravaDatumOd = in_DatumNaKontrolu,
			.StravaCasOd = 12D,
			.StravaCasDo = 18D,
			.StravaVyska = 13.1D
			}
		End If

		mStrava = in_Uow.FindObject(Of tStravaSk)(CriteriaOperator.Parse(
			String.Format("{0}=? And {1}=?", "StravaDatumOd", "StravaCasOd"),
			in_DatumNaKontrolu, 18))

		If mStrava Is Nothing Then
			mStrava = New tStravaSk(in_Uow) With {
			.StravaDatumOd = in_DatumNaKontrolu,
			.StravaCasOd = 18D,
			.StravaCasDo = 24D,
			.StravaVyska = 19.5D
			}
		End If

	End Sub
	''' <summary>
	''' The order matters: rates from files or the fallback come first, then vehicle kinds, fuels,
	''' travel modes and trip types, and the vehicle compensation comes last, after the vehicle
	''' kinds exist.
	''' </summary>
	Public Shared Sub CiselnikyEsc(ByVal lAplikaciaData As AplikaciaData)

		Dim lSubor = lAplikaciaData.DajDefDataXml("STRAVASK", EnumDefDir.DefData, "xml")

		' When the file exists, the fixed rows from SKStravne are not created.
		If My.Computer.FileSystem.FileExists(lSubor) Then
			Call StravneNaSlovensku(lAplikaciaData, lSubor)
		Else
			Call SKStravne(lAplikaciaData)
		End If

		' The foreign rates file is optional; when it is missing the foreign rates are skipped
		' without error.
		lSubor = lAplikaciaData.DajDefDataXml("StravneZahranicie20130101", EnumDefDir.DefData, "xml")

		If My.Computer.FileSystem.FileExists(lSubor) Then
			Dim lunitwork = New UnitOfWorkEcoSun(lAplikaciaData)
			Dim mStrava As tStravaZahranicie
			Dim lDatumOd = New DateTime(2013, 1, 1)
			Dim mStat As tStat
			Dim mMena As tMena
			Dim lStat As String
			Dim lKodMeny As String
			Dim lNazovMeny As String
			Dim lVyska As Decimal
			Dim xDoc As New XmlDocument

			xDoc.Load(lSubor)

			' Each child of the root is read by position: 0 = state name, 1 = currency code, 2 =
			' currency name, 3 = amount. CDec parses the amount with the current culture. A child
			' with fewer than four nodes throws.
			For Each lPolozka As XmlNode In xDoc.DocumentElement.ChildNodes
				lStat = lPolozka.ChildNodes(0).InnerXml
				lKodMeny = lPolozka.ChildNodes(1).InnerXml
				lNazovMeny = lPolozka.ChildNodes(2).InnerXml
				lVyska = CDec(lPolozka.ChildNodes(3).InnerXml)
				' The state must already exist with a non-null StatKod. If not, the row is skipped
				' and no currency is created for it.
				mStat = lunitwork.FindObject(Of tStat)(CriteriaOperator.Parse(
				   String.Format("{0}=? And Not IsNull({1})", "Stat", "StatKod"),
				   lStat))
				If mStat Is Nothing Then
					Continue For
				End If
				mMena = lunitwork.FindObject(Of tMena)(CriteriaOperator.Parse(
										   String.Format("{0}=?", "KodMeny"),
										   lKodMeny))

				' A missing currency is created with a new Guid and is found by later rows in the
				' same loop only if the unit of work matches uncommitted objects.
				If mMena Is Nothing Then
					mMena = New tMena(lunitwork) With {
						.Oid = Guid.NewGuid(),
						.KodMeny = lKodMeny,
						.Nazov = lNazovMeny
					}
				End If


				' GetDate compares only the date part of StravneZahrDatumOd. Every row uses 1
				' January 2013, so the key is in effect state plus currency.
				mStrava = lunitwork.FindObject(Of tStravaZahranicie)(CriteriaOperator.Parse(
				   String.Format("getdate({0})=? And {1}=? And {2}=?",
				   "StravneZahrDatumOd", "StravneStat", "StravneMena"),
				   lDatumOd, mStat.Oid, mMena.Oid))

				If mStrava Is Nothing Then
					mStrava = New tStravaZahranicie(lunitwork) With {
						.Oid = Guid.NewGuid(),
						.StravneZahrDatumOd = lDatumOd,
						.StravneStat = mStat,
						.StravneMena = mMena
					}
				End If
				' The amount is overwritten on existing rows too, so the file is authoritative for
				' this date.
				mStrava.StravneZahrVyska = lVyska

			Next
			lunitwork.CommitChanges()
		End If

		Call NastavenieCiselnikaDruhVozidla(lAplikaciaData)

		Call NastavenieCiselnikaDruhPaliva(lAplikaciaData)
		Call NastavenieSposobuCestovania(lAplikaciaData)
		Call NastavenieCiselnikaTypSC(lAplikaciaData)

		Call NastavenieNahradaZaVozidlo(lAplikaciaData)

	End Sub
	Public Shared Sub NastavenieNahradaZaVozidlo(ByVal lAplikaciaData As AplikaciaData)
		Dim lunitwork As New UnitOfWorkEcoSun(lAplikaciaData)
		Dim mNahrada As tNahradaVozidlo
		Dim lDruh As tDruhVozidla

		Dim lVyska As Decimal = 0.183D

		' The lookup matches date and amount together. Another amount on the same date does not
		' match, so a second row is created instead of updating the first.
		mNahrada = lunitwork.FindObject(Of tNahradaVozidlo)(CriteriaOperator.Parse(
		String.Format("{0} = ? AND {1}=?", "NahradaPlatiOd", "NahradaVyska"), Date.ParseExact("01.01.2011", "dd.MM.yyyy", Nothing), lVyska))

		If mNahrada Is Nothing Then
			mNahrada = New tNahradaVozidlo(lunitwork) With {
				.NahradaPlatiOd = Date.ParseExact("01.01.2011", "dd.MM.yyyy", Nothing),
				.NahradaVyska = lVyska
				}

			' The vehicle kind is attached only to a newly created row, and only if a tDruhVozidla
			' with code AVL exists; otherwise NahradaDruh stays unset.
			lDruh = lunitwork.FindObject(Of tDruhVozidla)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "DruhVozidlaKod"), "AVL"))

			If Not lDruh Is Nothing Then
				mNahrada.NahradaDruh = lDruh
			End If

		End If

		mNahrada.Save()

		lunitwork.CommitChanges()

	End Sub
	Public Shared Sub NastavenieSposobuCestovania(ByVal lAplikaciaData As AplikaciaData)
		Dim lunitwork As New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xDoc As New XmlDocument
		' Old codes are renamed in place and the names are rewritten. A missing code is simply
		' passed over.
		Dim lSposoby As tSposobCestovania = lunitwork.FindObject(Of tSposobCestovania)(CriteriaOperator.Parse(String.Format("{0}=?", "SposobCestovaniaKod"), "AUS"))

		If Not lSposoby Is Nothing Then
			lSposoby.SposobCestovaniaKod = "ASL"
			lSposoby.SposobCestovaniaNazov = "Automobil služobný"
		End If

		lSposoby = lunitwork.FindObject(Of tSposobCestovania)(CriteriaOperator.Parse(String.Format("{0}=?", "SposobCestovaniaKod"), "AUV"))

		If Not lSposoby Is Nothing Then
			lSposoby.SposobCestovaniaKod = "AVL"
			lSposoby.SposobCestovaniaNazov = "Automobil vlastný"
		End If

		lSposoby = lunitwork.FindObject(Of tSposobCestovania)(CriteriaOperator.Parse(String.Format("{0}=?", "SposobCestovaniaKod"), "VLA"))

		If Not lSposoby Is Nothing Then
			lSposoby.SposobCestovaniaKod = "OsV"
			lSposoby.SposobCestovaniaNazov = "Osobný vlak"
		End If

		lSposoby = lunitwork.FindObject(Of tSposobCestovania)(CriteriaOperator.Parse(String.Format("{0}=?", "SposobCestovaniaKod"), "AUS"))

		If Not lSposoby Is Nothing Then
			lSposoby.SposobCestovaniaKod = "ASL"
			lSposoby.SposobCestovaniaNazov = "Automobil služobný"
		End If

		' The rename is committed before the file is read. An XML entry carrying a new code
		' therefore finds the renamed row instead of inserting a second one.
		lunitwork.CommitChanges()

		Dim lSubor = lAplikaciaData.DajDefDataXml("sposobdopravy", EnumDefDir.DefData, "xml")


		If My.Computer.FileSystem.FileExists(lSubor) Then

			Dim lSposobCestovania As tSposobCestovania
			xDoc.Load(lSubor)

			' Position 0 is the code and position 1 the name. Only codes not yet present are
			' inserted; the names of existing rows are left as they are.
			For Each lPolozka As XmlNode In xDoc.DocumentElement.ChildNodes
				lSposobCestovania = lunitwork.FindObject(Of tSposobCestovania)(CriteriaOperator.Parse(
				   String.Format("{0} = ?", "SposobCestovaniaKod"), lPolozka.ChildNodes(0).InnerXml))
				If lSposobCestovania Is Nothing Then
					lSposobCestovania = New tSposobCestovania(lunitwork) With {
					.SposobCestovaniaKod = lPolozka.ChildNodes(0).InnerXml,
					.SposobCestovaniaNazov = lPolozka.ChildNodes(1).InnerXml
							}
				End If
				lSposobCestovania.Save()
			Next
			lunitwork.CommitChanges()
		End If

	End Sub
	Public Shared Sub NastavenieCiselnikaDruhPaliva(ByVal lAplikaciaData As AplikaciaData)
		Dim lunitwork As New UnitOfWorkEcoSun(lAplikaciaData)
		Dim mPalivo As tPalivo

		mPalivo = lunitwork.FindObject(Of tPalivo)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "PalivoKod"),
				"Diesel"))
		' Renaming Diesel to Nafta and BA 95NAT to Benzín 95 before the commit lets the lookups
		' below find these rows by their new codes, so they are updated rather than duplicated.
		If Not mPalivo Is Nothing Then
			mPalivo.PalivoKod = "Nafta"
			mPalivo.PalivoNazov = "Motorová nafta"
		End If
		mPalivo = lunitwork.FindObject(Of tPalivo)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "PalivoKod"),
				"BA 95NAT"))
		If Not mPalivo Is Nothing Then
			mPalivo.PalivoKod = "Benzín 95"
			mPalivo.PalivoNazov = "Benzín 95 oktánový"
		End If
		lunitwork.CommitChanges()

		mPalivo = lunitwork.FindObject(Of tPalivo)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "PalivoKod"),
				"Benzín 95"))
		If mPalivo Is Nothing Then
			mPalivo = New tPalivo(lunitwork) With {
				.PalivoKod = "Benzín 95",
				.PalivoNazov = "Benzín natural 95 oktánový"
				}
		End If
		' StatistikaUkaz is set whether or not the row already existed. For the older fuels the
		' name is written only when the row is created.
		mPalivo.StatistikaUkaz = "UKAZ01"

		mPalivo = lunitwork.FindObject(Of tPalivo)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "PalivoKod"),
				"Benzín 98"))
		If mPalivo Is Nothing Then
			mPalivo = New tPalivo(lunitwork) With {
				.PalivoKod = "Benzín 98",
				.PalivoNazov = "Benzín natural 98 oktánový"
				}
		End If
		mPalivo.StatistikaUkaz = "UKAZ02"

		mPalivo = lunitwork.FindObject(Of tPalivo)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "PalivoKod"),
				"Nafta"))
		If mPalivo Is Nothing Then
			mPalivo = New tPalivo(lunitwork) With {
				.PalivoKod = "Nafta",
				.PalivoNazov = "Motorová nafta"
				}
		End If
		mPalivo.StatistikaUkaz = "UKAZ04"

		mPalivo = lunitwork.FindObject(Of tPalivo)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "PalivoKod"),
				"LPG"))

		If mPalivo Is Nothing Then
			mPalivo = New tPalivo(lunitwork) With {
				.PalivoKod = "LPG",
				.PalivoNazov = "Skvapalnený ropný plyn"
				}
		End If
		mPalivo.StatistikaUkaz = "UKAZ03"

		mPalivo = lunitwork.FindObject(Of tPalivo)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "PalivoKod"),
				"CNG"))

		If mPalivo Is Nothing Then
			mPalivo = New tPalivo(lunitwork) With {
				.PalivoKod = "CNG",
				.PalivoNazov = "Stlačený zemný plyn"
				}
		End If
		mPalivo.StatistikaUkaz = "UKAZ05"

		mPalivo = lunitwork.FindObject(Of tPalivo)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "PalivoKod"),
				"LNG"))

		If mPalivo Is Nothing Then
			mPalivo = New tPalivo(lunitwork) With {
				.PalivoKod = "LNG",
				.PalivoNazov = "Skvapalnený zemný plyn"
				}
		End If
		mPalivo.StatistikaUkaz = "UKAZ06"

		mPalivo = lunitwork.FindObject(Of tPalivo)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "PalivoKod"),
				"BioNG"))

		If mPalivo Is Nothing Then
			mPalivo = New tPalivo(lunitwork) With {
				.PalivoKod = "BioNG",
				.PalivoNazov = "Bioplyn"
				}
		End If
		mPalivo.StatistikaUkaz = "UKAZ07"

		mPalivo = lunitwork.FindObject(Of tPalivo)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "PalivoKod"),
				"Vodík"))

		If mPalivo Is Nothing Then
			mPalivo = New tPalivo(lunitwork) With {
				.PalivoKod = "Vodík",
				.PalivoNazov = "Vodík"
				}
		End If
		mPalivo.StatistikaUkaz = "UKAZ08"


		mPalivo = lunitwork.FindObject(Of tPalivo)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "PalivoKod"),
				"Elektrik AC"))

		If mPalivo Is Nothing Then
			mPalivo = New tPalivo(lunitwork) With {
				.PalivoKod = "Elektrik AC"
				}
		End If
		' For the three electric codes the name is written after the lookup, so an existing row
		' also gets its name refreshed on every run.
		mPalivo.PalivoNazov = "Elektrická energia AC nabíjanie"
		mPalivo.StatistikaUkaz = "UKAZ09"


		mPalivo = lunitwork.FindObject(Of tPalivo)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "PalivoKod"),
				"Elektrik DC"))

		If mPalivo Is Nothing Then
			mPalivo = New tPalivo(lunitwork) With {
				.PalivoKod = "Elektrik DC"
				}
		End If
		mPalivo.PalivoNazov = "Elektrická energia DC nabíjanie"
		mPalivo.StatistikaUkaz = "UKAZ10"


		mPalivo = lunitwork.FindObject(Of tPalivo)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "PalivoKod"),
				"Elektrik Ultra"))

		If mPalivo Is Nothing Then
			mPalivo = New tPalivo(lunitwork) With {
				.PalivoKod = "Elektrik Ultra"
				}
		End If
		mPalivo.PalivoNazov = "Elektrická energia ultra nabíjanie"
		mPalivo.StatistikaUkaz = "UKAZ11"

		lunitwork.CommitChanges()
	End Sub
	Public Shared Sub NastavenieCiselnikaDruhVozidla(ByVal lAplikaciaData As AplikaciaData)
		Dim lunitwork As New UnitOfWorkEcoSun(lAplikaciaData)
		Dim mDruhVozidla As tDruhVozidla

		mDruhVozidla = lunitwork.FindObject(Of tDruhVozidla)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "DruhVozidlaKod"),
				"Osobné"))
		' The two legacy codes are renamed and committed first. The create pass below then finds
		' them as AOF and NMV and does not add duplicates.
		If Not mDruhVozidla Is Nothing Then
			mDruhVozidla.DruhVozidlaKod = "AOF"
			mDruhVozidla.DruhVozidlaNazov = "Automobil osobný firemný"
		End If

		mDruhVozidla = lunitwork.FindObject(Of tDruhVozidla)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "DruhVozidlaKod"),
				"nákladné"))
		If Not mDruhVozidla Is Nothing Then
			mDruhVozidla.DruhVozidlaKod = "NMV"
			mDruhVozidla.DruhVozidlaNazov = "Nákladné motorové vozidlo"
		End If

		lunitwork.CommitChanges()

		' Ensures the five codes AOF, AOS, MOT, NMV and ZVL exist. Existing rows are not changed,
		' so a name edited by the user survives.
		mDruhVozidla = lunitwork.FindObject(Of tDruhVozidla)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "DruhVozidlaKod"),
				"AOF"))
		If mDruhVozidla Is Nothing Then
			mDruhVozidla = New tDruhVozidla(lunitwork) With {
				.DruhVozidlaKod = "AOF",
				.DruhVozidlaNazov = "Automobil osobný firemný"
				}
		End If
		mDruhVozidla = lunitwork.FindObject(Of tDruhVozidla)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "DruhVozidlaKod"),
				"AOS"))
		If mDruhVozidla Is Nothing Then
			mDruhVozidla = New tDruhVozidla(lunitwork) With {
				.DruhVozidlaKod = "AOS",
				.DruhVozidlaNazov = "Automobil osobný súkromný"
				}
		End If
		mDruhVozidla = lunitwork.FindObject(Of tDruhVozidla)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "DruhVozidlaKod"),
				"MOT"))
		If mDruhVozidla Is Nothing Then
			mDruhVozidla = New tDruhVozidla(lunitwork) With {
				.DruhVozidlaKod = "MOT",
				.DruhVozidlaNazov = "Motocykel"
				}
		End If
		mDruhVozidla = lunitwork.FindObject(Of tDruhVozidla)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "DruhVozidlaKod"),
				"NMV"))
		If mDruhVozidla Is Nothing Then
			mDruhVozidla = New tDruhVozidla(lunitwork) With {
				.DruhVozidlaKod = "NMV",
				.DruhVozidlaNazov = "Nákladné motorové vozidlo"
				}
		End If
		mDruhVozidla = lunitwork.FindObject(Of tDruhVozidla)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "DruhVozidlaKod"),
				"ZVL"))
		If mDruhVozidla Is Nothing Then
			mDruhVozidla = New tDruhVozidla(lunitwork) With {
				.DruhVozidlaKod = "ZVL",
				.DruhVozidlaNazov = "Zvláštne vozidlo"
				}
		End If
		lunitwork.CommitChanges()
	End Sub
	Public Shared Sub NastavenieCiselnikaTypSC(ByVal lAplikaciaData As AplikaciaData)
		Dim lunitwork As New UnitOfWorkEcoSun(lAplikaciaData)
		Dim mTypSC As tTypSC

		mTypSC = lunitwork.FindObject(Of tTypSC)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "TypSCKod"),
				"TUZ"))
		' TUZ becomes TSC and ZAH becomes ZSC, with their descriptions rewritten, before the
		' create pass checks for TSC and ZSC.
		If Not mTypSC Is Nothing Then
			mTypSC.TypSCKod = "TSC"
			mTypSC.TypSCPopis = "Tuzemská služobná cesta"
		End If

		mTypSC = lunitwork.FindObject(Of tTypSC)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "TypSCKod"),
				"ZAH"))
		If Not mTypSC Is Nothing Then
			mTypSC.TypSCKod = "ZSC"
			mTypSC.TypSCPopis = "Zahraničná služobná cesta"
		End If

		lunitwork.CommitChanges()

		mTypSC = lunitwork.FindObject(Of tTypSC)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "TypSCKod"),
				"TSC"))
		' A row is created only when neither the renamed legacy row nor an existing one carries
		' the code.
		If mTypSC Is Nothing Then
			mTypSC = New tTypSC(lunitwork) With {
				.TypSCKod = "TSC",
				.TypSCPopis = "Tuzemská služobná cesta"
				}
		End If

		mTypSC = lunitwork.FindObject(Of tTypSC)(CriteriaOperator.Parse(
				String.Format("{0} = ?", "TypSCKod"),
				"ZSC"))
		If mTypSC Is Nothing Then
			mTypSC = New tTypSC(lunitwork) With {
				.TypSCKod = "ZSC",
				.TypSCPopis = "Zahraničná služobná cesta"
				}
		End If

		lunitwork.CommitChanges()
	End Sub
	Public Shared Sub StravneNaSlovensku(ByVal lAplikaciaData As AplikaciaData, ByVal In_SuborStravy As String)
		Dim lunitwork As New UnitOfWorkEcoSun(lAplikaciaData)
		Dim xDoc As New XmlDocument

		xDoc.Load(In_SuborStravy)

		Dim mStrava As tStravaSk
		Dim lDatumOd As Date
		Dim lCasOd As Decimal
		Dim lCasDo As Decimal
		Dim lVyska As Decimal

		For Each lPolozka As XmlNode In xDoc.DocumentElement.ChildNodes
			' Three different parsers are used: the date with the sk-SK culture, the hours with
			' CDec in the current culture, and the amount with InvariantCulture, so the amount
			' must use a dot as its decimal separator.
			lDatumOd = Date.Parse(lPolozka.ChildNodes(0).InnerXml, CultureInfo.CreateSpecificCulture("sk-SK"))
			lCasOd = CDec(lPolozka.ChildNodes(1).InnerXml)
			lCasDo = CDec(lPolozka.ChildNodes(2).InnerXml)
			lVyska = Convert.ToDecimal(lPolozka.ChildNodes(3).InnerXml, CultureInfo.InvariantCulture)

			' Comparing with Nothing tests for the type's default value, Date.MinValue or 0. A row
			' whose start hour is 0 or whose amount is 0 is therefore skipped as well.
			If lDatumOd = Nothing Then
				Continue For
			End If
			If lCasOd = Nothing Then
				Continue For
			End If
			If lCasDo = Nothing Then
				Continue For
			End If
			If lVyska = Nothing Then
				Continue For
			End If

			' The key is date plus start and end hour. A row 01.04.2025, 5, 12, 8.8 updates the
			' amount of an existing 5–12 row for that date, or creates the row if there is none.
			mStrava = lunitwork.FindObject(Of tStravaSk)(CriteriaOperator.Parse(
				   String.Format("{0} = ? AND {1} = ? AND {2} = ?",
				  "StravaDatumOd", "StravaCasOd", "StravaCasDo"),
					lDatumOd, lCasOd, lCasDo))
			If mStrava Is Nothing Then
				mStrava = New tStravaSk(lunitwork) With {
					.StravaDatumOd = lDatumOd,
					.StravaCasOd = lCasOd,
					.StravaCasDo = lCasDo,
					.StravaVyska = lVyska
					}
			Else
				mStrava.StravaVyska = lVyska
			End If

			mStrava.Save()
		Next
		lunitwork.CommitChanges()
	End Sub
	''' <summary>
	''' Fills the TabulkaCiselnika for tCisDefiniciePrehliadky with three rows, all of kind
	''' EnumDruhVTZ.Elektrické, which differ in the second and third values.
	''' </summary>
	Public Shared Sub VytvorCiselnikDefiniciePrehliadok(ByVal lAplikaciaData As AplikaciaData)
		Dim lHeader As Boolean = True
		Dim lPocet As Integer = 3
		Dim columns(lPocet - 1) As String

		' The array literal replaces the three-slot array sized above with a one-element array
		' whose single string holds all three names separated by commas.
		columns = {"DruhVtz,Druh,Vykonavatel"}
		Dim lCisDefiniciePrehladok As New TabulkaCiselnika(lAplikaciaData, lHeader, columns,
														 GetType(tCisDefiniciePrehliadky), New UnitOfWorkEcoSun(lAplikaciaData))
		' The enum is stored as the text of its integer value, not as its name.
		lCisDefiniciePrehladok.PridajRiadok({CInt(EnumDruhVTZ.Elektrické).ToString(), Konstanty.STR_Zariadenie, Konstanty.STR_VykonavatelReviznyTechnik})
		lCisDefiniciePrehladok.PridajRiadok({CInt(EnumDruhVTZ.Elektrické).ToString(), Konstanty.STR_Rozvod, Konstanty.STR_VykonavatelReviznyTechnik})
		lCisDefiniciePrehladok.PridajRiadok({CInt(EnumDruhVTZ.Elektrické).ToString(), Konstanty.STR_Bleskozvod, Konstanty.STR_VykonavatelOpravnenaOsoba})
	End Sub


End Class
