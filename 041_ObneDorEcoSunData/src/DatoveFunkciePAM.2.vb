' Creates or refreshes the payroll reference tables in the unit of work held by the class. These
' are three health insurers and their yearly contribution records, the social insurer and its
' yearly ceilings and rates, the tax office, and the monthly and annual income-tax bands for every
' year from 2009 to 2026. The single routine is a long run of look-up-or-create steps keyed by a
' code, a name, an effective date or a tax year, so it can run again on a populated database. The
' state found at the start is attached to every insurer and contribution record that has none yet.
' Changes are committed after the health section, after the social section, when the tax office is
' created, and after each tax year.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Docs
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo

Partial Public Class DatoveFunkciePAM
	Inherits FunkciePamEcosun
	Implements IDisposable

#Region " Rozšírenie o načítavanie číselníkov "

	''' <summary>
	''' Runs top to bottom, and the order of its sections matters. The state lookup comes first
	''' because every insurer and contribution record borrows it. The health section is committed
	''' before the social section starts, and the tax loop commits once per year. Each catalogue row
	''' is found by its natural key and created only when missing. Whether a found row is then
	''' overwritten differs from section to section and is noted at each block, so check that before
	''' editing a figure.
	''' </summary>
	Private Sub ImportCiselnikovPoistovni(ByVal lAplikaciaData As AplikaciaData)
		' Reused for all three health insurers. After the third lookup it points at the insurer
		' with code 27, and that is the object the Save at the end of the health section acts on.
		Dim vZdravPoistovna As tZdravPoistovna
#Region " Poisťovne "

		' sadzby sa dajú nájdene tu:
		' http://www.psp.sk/zamestnavatelia-0/specializovana-pomoc-pre-zamestnavatelov

		Dim vCisloStatuSK As Decimal = 3930D
		' Looked up once, by Skratka2, and then handed to StatPoistovne and OdvodPreStat
		' throughout the routine. If no state matches, FindObject returns Nothing, and that
		' Nothing is what those later assignments pass on.
		Dim vStatSK As tStat = Me.uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", "Skratka2"), "SK"))

#Region " Zdravotné poisťovne "


		' Platné zo dňa 1.5.1993
		Dim vFilter As CriteriaOperator = CriteriaOperator.Parse("ZpKodPoistovne = ?", "25")
		' The code value is passed as a positional parameter of the parsed criteria rather than
		' spliced into the criteria text. The other two insurers use the generic FindObject(Of T)
		' overload with the same kind of criteria and get the same typed result without a cast.
		vZdravPoistovna = Me.uow.FindObject(GetType(tZdravPoistovna), vFilter)
		If vZdravPoistovna Is Nothing Then
			' A missing insurer is created in the unit of work with its code, organization id,
			' name, constant symbol and ICO in one initializer. Later runs find it by
			' ZpKodPoistovne and take the Else branch, so the insurer code alone serves as its
			' identity in this routine.
			vZdravPoistovna = New tZdravPoistovna(uow) With {.ZpKodPoistovne = "25", .IdOrganizacie = "vszp", .Nazov = "Všeobecná zdravotná poisťovňa, a.s.",
															 .KonstantnySymbol = "3558", .ICO = "35937874"}
		Else
			' For an insurer that already exists, only the name is rewritten. IdOrganizacie,
			' KonstantnySymbol and ICO keep whatever is stored, so editing those literals above
			' changes new databases only.
			vZdravPoistovna.Nazov = "Všeobecná zdravotná poisťovňa, a.s."
		End If
		' The state is filled only when empty, so a state already stored on an existing insurer is
		' kept. A newly created insurer reaches this line with no state, because the initializer
		' above sets none, and gets the one found at the start.
		If vZdravPoistovna.StatPoistovne Is Nothing Then vZdravPoistovna.StatPoistovne = vStatSK

		' Same find-or-create pattern for code 24. All three insurers are given the same
		' KonstantnySymbol literal; they differ in code, organization id, name and ICO.
		vZdravPoistovna = Me.uow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("ZpKodPoistovne=?", "24")) ' DÔVERA zdravotná poiťovňa, a.s.
		If vZdravPoistovna Is Nothing Then
			vZdravPoistovna = New tZdravPoistovna(uow) With {.ZpKodPoistovne = "24", .IdOrganizacie = "dovera", .Nazov = "DÔVERA zdravotná poiťovňa, a.s.",
															 .KonstantnySymbol = "3558", .ICO = "35942436"}
		Else
			vZdravPoistovna.Nazov = "DÔVERA zdravotná poiťovňa, a.s."
		End If
		If vZdravPoistovna.StatPoistovne Is Nothing Then vZdravPoistovna.StatPoistovne = vStatSK

		' Third insurer, code 27. After this block vZdravPoistovna keeps pointing at it until the
		' Save at the end of the health section.
		vZdravPoistovna = Me.uow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("ZpKodPoistovne=?", "27"))
		If vZdravPoistovna Is Nothing Then
			vZdravPoistovna = New tZdravPoistovna(uow) With {.ZpKodPoistovne = "27", .IdOrganizacie = "union", .Nazov = "Union zdravotná poisťovňa, a.s.",
															 .KonstantnySymbol = "3558", .ICO = "36284831"}
		Else
			vZdravPoistovna.Nazov = "Union zdravotná poisťovňa, a.s."
		End If
		If vZdravPoistovna.StatPoistovne Is Nothing Then vZdravPoistovna.StatPoistovne = vStatSK

		' Health contribution records are separate from the insurer objects above. Each one is
		' keyed only by the date part of PlatnostOd, and this code links it to no insurer, only to
		' a state through OdvodPreStat. So there is one record per effective date, and a second
		' record on the same date would never be reached by these lookups.
		Dim vZdravPoistovnaOdvody As tZdravPoistovnaOdvody

		' 2010
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2010, 1, 1, 0, 0, 0)))
		' GetDate strips the time of day from the stored PlatnostOd, so a record saved with a time
		' component still matches the midnight value passed here. When a record is found, only an
		' empty OdvodPreStat is filled in. The rate assignments below run in both branches, so
		' every health block rewrites its stored figures on each run, and an edit here also
		' reaches existing databases.
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2010, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		' Rates are written as decimal percentages, as the later blocks note for 4 and 11. In
		' every health block the reduced rate is exactly half the full one: 4 to 2 and 10 to 5
		' here, and later 11 to 5.5 and 5 to 2.5. Keep that relation in mind when a full rate
		' changes.
		vZdravPoistovnaOdvody.MaximalnyVZ = 2169.09D
		' This is the only health record with a nonzero MinimalnyVZ. From the next block on, the
		' minimum is written as zero, and because the blocks overwrite their figures, a rerun puts
		' zero back there too.
		vZdravPoistovnaOdvody.MinimalnyVZ = 307.7D
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 10D
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5D
		' Both dividend fields are zero in this first record. OdvodDividendy first gets a value in
		' the next block, and MaximalnyVZDividendy only several blocks later.
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 0D
		vZdravPoistovnaOdvody.OdvodDividendy = 0D
		' Save marks the record for persistence in the unit of work. Nothing reaches the database
		' until the CommitChanges at the end of the health section.
		vZdravPoistovnaOdvody.Save()

		' 2011
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2011, 1, 1, 0, 0, 0)))
		' Same upsert as the previous block, keyed by its own effective date. Compared with it,
		' MaximalnyVZ rises to 2233.5, MinimalnyVZ drops to zero and OdvodDividendy becomes 10.
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2011, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		vZdravPoistovnaOdvody.MaximalnyVZ = 2233.5D
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 10D
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5D
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 0D
		vZdravPoistovnaOdvody.OdvodDividendy = 10D
		vZdravPoistovnaOdvody.Save()

		' 2012
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2012, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2012, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		' Differs from the previous record only in MaximalnyVZ, 2307 instead of 2233.5. The rates
		' and the dividend rate of 10 repeat unchanged.
		vZdravPoistovnaOdvody.MaximalnyVZ = 2307D
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 10D
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5D
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 0D
		vZdravPoistovnaOdvody.OdvodDividendy = 10D
		vZdravPoistovnaOdvody.Save()

		' 2013
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2013, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2013, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		' The ceiling 3930 is the same figure the social record of the same year uses for every
		' branch except Up. The health ceiling and the common social ceiling stay equal for the
		' next three years as well, at 4025, 4120 and 4290. The dividend rate rises here from 10
		' to 14.
		vZdravPoistovnaOdvody.MaximalnyVZ = 3930D
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 10D
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5D
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 0D
		vZdravPoistovnaOdvody.OdvodDividendy = 14D
		vZdravPoistovnaOdvody.Save()

		' 2014
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2014, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2014, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		' First record with a nonzero MaximalnyVZDividendy. The rates repeat those of the previous
		' year.
		vZdravPoistovnaOdvody.MaximalnyVZ = 4025D
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 10D
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5D
		' 48300 is twelve times this record's MaximalnyVZ of 4025. The next two records follow the
		' same relation: 12 × 4120 = 49440 and 12 × 4290 = 51480. When a monthly ceiling in one of
		' these blocks is corrected, the dividend ceiling beside it has to be changed by hand to
		' keep that relation.
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 48300D
		vZdravPoistovnaOdvody.OdvodDividendy = 14D

		' 2015
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2015, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2015, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		' Against the previous record only the two ceilings change. The rate pairs 4/2 and 10/5
		' and the dividend rate 14 repeat.
		vZdravPoistovnaOdvody.MaximalnyVZ = 4120D
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 10D
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5D
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 49440D
		vZdravPoistovnaOdvody.OdvodDividendy = 14D

		' 2016
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2016, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2016, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		' Last record with a nonzero MaximalnyVZ and a nonzero OdvodDividendy. The next block
		' writes zero to both.
		vZdravPoistovnaOdvody.MaximalnyVZ = 4290D
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 10D
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5D
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 51480D
		vZdravPoistovnaOdvody.OdvodDividendy = 14D

		' 2017
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2017, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2017, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		' From this record on, MaximalnyVZ and OdvodDividendy are written as zero while
		' MaximalnyVZDividendy keeps rising. Zero in these two fields is therefore a value the
		' code deliberately reapplies on every rerun, not an unset field.
		vZdravPoistovnaOdvody.MaximalnyVZ = 0D ' nemá
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D ' 0 €
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 10D
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5D
		' 52980 no longer follows the twelve-times relation of the earlier records, since
		' MaximalnyVZ is zero here. It is a figure in its own right.
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 52980D
		vZdravPoistovnaOdvody.OdvodDividendy = 0D ' nemá

		' 2018
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2018, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2018, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		' This record and the next three carry identical values, including the dividend ceiling
		' 54720. They stay separate rows only because each is keyed by its own effective date.
		vZdravPoistovnaOdvody.MaximalnyVZ = 0D ' nemá
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D ' 0 €
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 10D
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5D
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 54720D
		vZdravPoistovnaOdvody.OdvodDividendy = 0D ' nemá

		' 2019
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2019, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2019, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		vZdravPoistovnaOdvody.MaximalnyVZ = 0D ' nemá
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D ' 0 €
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 10D
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5D
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 54720D
		vZdravPoistovnaOdvody.OdvodDividendy = 0D ' nemá

		' 2020
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2020, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2020, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		vZdravPoistovnaOdvody.MaximalnyVZ = 0D ' nemá
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D ' 0 €
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 10D
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5D
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 54720D
		vZdravPoistovnaOdvody.OdvodDividendy = 0D ' nemá

		' 2021
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2021, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2021, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		vZdravPoistovnaOdvody.MaximalnyVZ = 0D ' nemá
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D ' 0 €
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 10D
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5D
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 54720D
		vZdravPoistovnaOdvody.OdvodDividendy = 0D ' nemá

		' 2022
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2022, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2022, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		vZdravPoistovnaOdvody.MaximalnyVZ = 0D ' nemá
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D ' 0 €
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 10D
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5D
		' The dividend ceiling jumps from 54720 to 67980 here. The rates still match every record
		' since the first one.
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 67980D
		vZdravPoistovnaOdvody.OdvodDividendy = 0D ' nemá

		' 2023
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2023, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2023, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		vZdravPoistovnaOdvody.MaximalnyVZ = 0D ' nemá
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D ' 0 €
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 10D
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5D
		' Rates are unchanged from the previous record; only the dividend ceiling rises, to 72660.
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 72660D
		vZdravPoistovnaOdvody.OdvodDividendy = 0D ' nemá

		' 2024
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2024, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2024, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		vZdravPoistovnaOdvody.MaximalnyVZ = 0D ' nemá
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D ' 0 €
		' First record with the employer rate at 11. The reduced employer rate follows as 5.5,
		' keeping the half-of-full relation, while the employee pair stays at 4 and 2.
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D 	' plati sa 4%
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 11D 	' plati sa 11%
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5.5D
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 78240D
		vZdravPoistovnaOdvody.OdvodDividendy = 0D ' nemá

		' 2025
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2025, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2025, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		vZdravPoistovnaOdvody.MaximalnyVZ = 0D ' nemá
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D ' 0 €
		vZdravPoistovnaOdvody.OdvodZamestnanec = 4D 	' plati sa 4%
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 11D 	' plati sa 11%
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5.5D
		' Same rates as the previous record. Only the dividend ceiling changes, to 85800.
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 85800D
		vZdravPoistovnaOdvody.OdvodDividendy = 0D ' nemá

		' 2026
		vZdravPoistovnaOdvody = Me.uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2026, 1, 1, 0, 0, 0)))
		If vZdravPoistovnaOdvody Is Nothing Then
			vZdravPoistovnaOdvody = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2026, 1, 1, 0, 0, 0), .OdvodPreStat = vStatSK}
		Else
			If vZdravPoistovnaOdvody.OdvodPreStat Is Nothing Then
				vZdravPoistovnaOdvody.OdvodPreStat = vStatSK
			End If
		End If
		vZdravPoistovnaOdvody.MaximalnyVZ = 0D ' nemá
		vZdravPoistovnaOdvody.MinimalnyVZ = 0D ' 0 €
		' The employee rate goes from 4 to 5 and its reduced rate from 2 to 2.5. With the
		' employer's 11, the full rates of this record add up to 16, against 15 the year before
		' and 14 in the records before that.
		vZdravPoistovnaOdvody.OdvodZamestnanec = 5D 	' plati sa 4% --> 5%
		vZdravPoistovnaOdvody.OdvodZamestnanecZnizeny = 2.5D
		vZdravPoistovnaOdvody.OdvodZamestnavatel = 11D 	' plati sa 11%
		vZdravPoistovnaOdvody.OdvodZamestnavatelZnizeny = 5.5D
		vZdravPoistovnaOdvody.MaximalnyVZDividendy = 94440D
		vZdravPoistovnaOdvody.OdvodDividendy = 0D ' nemá
		' Save is called on vZdravPoistovna, which at this point is the insurer with code 27 from
		' the third lookup. The other insurers and the contribution records created or loaded
		' above belong to the same unit of work, which the next line commits.
		vZdravPoistovna.Save()

		' Commits everything the health section created or changed, in one transaction, before the
		' social section starts. A failure later in the routine therefore leaves the insurers and
		' health records in place.
		Me.uow.CommitChanges()

#End Region

#Region " Sociálna poisťovňa "

		' Spoločný VZ pre DDS -> GP, IP, NP
		' Spoločný VZ pre SOLLATRA
		' Spoločný VZ pre PN a ZKK
		' Spoločný VZ pre PFP -> UP a GP 
		' Spoločný VZ pre PPV (Kolektívnu identifikáciu) - kolporty, roznášači letákov

		Dim vSocPoistovna As tSocPoistovna = Me.uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse("Nazov=?", "Sociálna poisťovňa"))
		' The social insurer is found by its display name, not by a code as the health insurers
		' are. If the stored name differs, the next run creates a second record. A new record gets
		' its organization id, constant symbol, an empty ICO and the state in one initializer.
		If vSocPoistovna Is Nothing Then
			vSocPoistovna = New tSocPoistovna(uow) With {.IdOrganizacie = "SP", .Nazov = "Sociálna poisťovňa", .KonstantnySymbol = "3118", .ICO = String.Empty, .StatPoistovne = vStatSK}
		Else
			' An existing social insurer only has an empty state filled in. Name, symbol and ICO
			' are left as stored.
			If vSocPoistovna.StatPoistovne Is Nothing Then vSocPoistovna.StatPoistovne = vStatSK
		End If

		' Social contribution records, like the health ones, are keyed by the date part of
		' PlatnostOd alone; only the last block also matches the state. Each record carries a
		' minimum, a ceiling and a set of rates for each of the prefixes Np, Sp, Ip, Pvn, Up, Gp
		' and Rfs, and the last one adds Pfp.
		Dim vSocPoistovnaOdvody As tSocPoistovnaOdvody

		' 2010 - odvody
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2010, 1, 1, 0, 0, 0)))
		' Unlike the health section, every figure here is set only inside the creation branch. A
		' record already in the database keeps its stored ceilings and rates, and only an empty
		' OdvodPreStat is filled below. This holds for every block up to and including 2025, so
		' editing a figure in one of them changes new databases only.
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2010, 1, 1, 0, 0, 0)}
			' The Np ceiling 1084.55 sits below the 2892.12 shared by Sp, Ip, Pvn and Rfs, and Gp
			' uses the lower Np figure. This split lasts through the 2012 record. From 2013 on,
			' every nonzero ceiling within a record is one common number.
			vSocPoistovnaOdvody.NpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.NpMaximalnyVZ = 1084.55D
			' Employee rates in this record add up to 1.4 + 4 + 3 + 1 = 9.4 across Np, Sp, Ip and
			' Pvn. Employer rates add up to 1.4 + 14 + 3 + 1 + 0.8 + 0.25 + 4.75 = 25.2. Every
			' social block keeps these same rates and only the ceilings move, until the last block
			' adds Pfp.
			vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
			' In every social block the reduced rates equal the full ones. This differs from the
			' health records, where each reduced rate is half of its full rate.
			vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

			' Sp has the widest gap between the two sides, 4 for the employee against 14 for the
			' employer. Its ceiling is the common one shared with Ip, Pvn and Rfs.
			vSocPoistovnaOdvody.SpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.SpMaximalnyVZ = 2892.12D
			vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
			vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

			' Ip uses the same 3 on both sides and the same ceiling as Sp.
			vSocPoistovnaOdvody.IpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.IpMaximalnyVZ = 2892.12D
			vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

			' Pvn uses 1 on both sides and again the ceiling shared with Sp.
			vSocPoistovnaOdvody.PvnMinimalnyVZ = 0D
			vSocPoistovnaOdvody.PvnMaximalnyVZ = 2892.12D
			vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1D

			' Up has zero for both minimum and maximum in every social record, the only branch
			' without a ceiling figure. Like Gp and Rfs, it has only employer rates set.
			vSocPoistovnaOdvody.UpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.UpMaximalnyVZ = 0D
			vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
			vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

			' Gp takes the lower Np ceiling rather than the Sp one for as long as the two differ,
			' which is through the 2012 record.
			vSocPoistovnaOdvody.GpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.GpMaximalnyVZ = 1084.55D
			vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
			vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

			' Rfs is an employer-only branch with the same ceiling as Sp.
			vSocPoistovnaOdvody.RfsMinimalnyVZ = 0D
			vSocPoistovnaOdvody.RfsMaximalnyVZ = 2892.12D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D
		End If
		' Runs for both a found and a new record, because the creation branch above sets no state.
		' This is where a new record gets its OdvodPreStat.
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		' od 1.7.2011 do 31.12.2011 - odvody
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2011, 7, 1, 0, 0, 0)))
		' Unlike the others, this block is keyed to a mid-year effective date rather than the
		' start of a year. Between the first record and this one, the routine holds no other
		' social record.
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2011, 7, 1, 0, 0, 0)}
			vSocPoistovnaOdvody.NpMinimalnyVZ = 0D
			' Ceilings step up to 1116.75 for Np and Gp and to 2978 for the other branches. The
			' rates repeat those of the first record.
			vSocPoistovnaOdvody.NpMaximalnyVZ = 1116.75D
			vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

			vSocPoistovnaOdvody.SpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.SpMaximalnyVZ = 2978D
			vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
			vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

			vSocPoistovnaOdvody.IpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.IpMaximalnyVZ = 2978D
			vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

			vSocPoistovnaOdvody.PvnMinimalnyVZ = 0D
			vSocPoistovnaOdvody.PvnMaximalnyVZ = 2978D
			vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1D

			vSocPoistovnaOdvody.UpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.UpMaximalnyVZ = 0D
			vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
			vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

			vSocPoistovnaOdvody.GpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.GpMaximalnyVZ = 1116.75D
			vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
			vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

			vSocPoistovnaOdvody.RfsMinimalnyVZ = 0D
			vSocPoistovnaOdvody.RfsMaximalnyVZ = 2978D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D
		End If
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		' 2012 - odvody
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2012, 1, 1, 0, 0, 0)))
		' Ceilings 1153.5 for Np and Gp and 3076 for the rest. This is the last record with two
		' different ceilings.
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2012, 1, 1, 0, 0, 0)}
			vSocPoistovnaOdvody.NpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.NpMaximalnyVZ = 1153.5D
			vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

			vSocPoistovnaOdvody.SpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.SpMaximalnyVZ = 3076D
			vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
			vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

			vSocPoistovnaOdvody.IpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.IpMaximalnyVZ = 3076D
			vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

			vSocPoistovnaOdvody.PvnMinimalnyVZ = 0D
			vSocPoistovnaOdvody.PvnMaximalnyVZ = 3076D
			vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1D

			vSocPoistovnaOdvody.UpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.UpMaximalnyVZ = 0D
			vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
			vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

			vSocPoistovnaOdvody.GpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.GpMaximalnyVZ = 1153.5D
			vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
			vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

			vSocPoistovnaOdvody.RfsMinimalnyVZ = 0D
			vSocPoistovnaOdvody.RfsMaximalnyVZ = 3076D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D
		End If
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		' 2013 - odvody
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2013, 1, 1, 0, 0, 0)))
		' From this record on, Np and Gp join the common ceiling, here 3930 for every branch
		' except Up. The same 3930 is the health MaximalnyVZ of the same year.
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2013, 1, 1, 0, 0, 0)}
			vSocPoistovnaOdvody.NpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.NpMaximalnyVZ = 3930D
			vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

			vSocPoistovnaOdvody.SpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.SpMaximalnyVZ = 3930D
			vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
			vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

			vSocPoistovnaOdvody.IpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.IpMaximalnyVZ = 3930D
			vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

			vSocPoistovnaOdvody.PvnMinimalnyVZ = 0D
			vSocPoistovnaOdvody.PvnMaximalnyVZ = 3930D
			vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1D

			vSocPoistovnaOdvody.UpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.UpMaximalnyVZ = 0D
			vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
			vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

			vSocPoistovnaOdvody.GpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.GpMaximalnyVZ = 3930D
			vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
			vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

			vSocPoistovnaOdvody.RfsMinimalnyVZ = 0D
			vSocPoistovnaOdvody.RfsMaximalnyVZ = 3930D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D
		End If
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		' 2014 - odvody
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2014, 1, 1, 0, 0, 0)))
		' Common ceiling 4025, equal to the health ceiling of the same year; the rates are
		' unchanged.
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2014, 1, 1, 0, 0, 0)}
			vSocPoistovnaOdvody.NpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.NpMaximalnyVZ = 4025D
			vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

			vSocPoistovnaOdvody.SpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.SpMaximalnyVZ = 4025D
			vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
			vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

			vSocPoistovnaOdvody.IpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.IpMaximalnyVZ = 4025D
			vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

			vSocPoistovnaOdvody.PvnMinimalnyVZ = 0D
			vSocPoistovnaOdvody.PvnMaximalnyVZ = 4025D
			vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1D

			vSocPoistovnaOdvody.UpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.UpMaximalnyVZ = 0D
			vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
			vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

			vSocPoistovnaOdvody.GpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.GpMaximalnyVZ = 4025D
			vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
			vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

			vSocPoistovnaOdvody.RfsMinimalnyVZ = 0D
			vSocPoistovnaOdvody.RfsMaximalnyVZ = 4025D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D
		End If
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		' 2015 - odvody
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2015, 1, 1, 0, 0, 0)))
		' From here through 2022, each block differs from the previous one only in the common
		' ceiling: 4120, 4290, 6181, 6384, 6678, 7091, 7644, 7931.
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2015, 1, 1, 0, 0, 0)}
			vSocPoistovnaOdvody.NpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.NpMaximalnyVZ = 4120D
			vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

			vSocPoistovnaOdvody.SpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.SpMaximalnyVZ = 4120D
			vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
			vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

			vSocPoistovnaOdvody.IpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.IpMaximalnyVZ = 4120D
			vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

			vSocPoistovnaOdvody.PvnMinimalnyVZ = 0D
			vSocPoistovnaOdvody.PvnMaximalnyVZ = 4120D
			vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1D

			vSocPoistovnaOdvody.UpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.UpMaximalnyVZ = 0D
			vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
			vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

			vSocPoistovnaOdvody.GpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.GpMaximalnyVZ = 4120D
			vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
			vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

			vSocPoistovnaOdvody.RfsMinimalnyVZ = 0D
			vSocPoistovnaOdvody.RfsMaximalnyVZ = 4120D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D
		End If
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		' 2016 - odvody
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2016, 1, 1, 0, 0, 0)))
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2016, 1, 1, 0, 0, 0)}
			vSocPoistovnaOdvody.NpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.NpMaximalnyVZ = 4290D
			vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

			vSocPoistovnaOdvody.SpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.SpMaximalnyVZ = 4290D
			vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
			vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

			vSocPoistovnaOdvody.IpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.IpMaximalnyVZ = 4290D
			vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

			vSocPoistovnaOdvody.PvnMinimalnyVZ = 0D
			vSocPoistovnaOdvody.PvnMaximalnyVZ = 4290D
			vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1D

			vSocPoistovnaOdvody.UpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.UpMaximalnyVZ = 0D
			vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
			vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

			vSocPoistovnaOdvody.GpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.GpMaximalnyVZ = 4290D
			vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
			vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

			vSocPoistovnaOdvody.RfsMinimalnyVZ = 0D
			vSocPoistovnaOdvody.RfsMaximalnyVZ = 4290D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D
		End If
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		' 2017 - odvody
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2017, 1, 1, 0, 0, 0)))
		' The ceiling jumps from 4290 to 6181, the largest step among these records so far. This
		' is also the first year in which no health record carries the same figure, since the
		' health section writes zero as its MaximalnyVZ from this date.
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2017, 1, 1, 0, 0, 0)}
			vSocPoistovnaOdvody.NpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.NpMaximalnyVZ = 6181D
			vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

			vSocPoistovnaOdvody.SpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.SpMaximalnyVZ = 6181D
			vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
			vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

			vSocPoistovnaOdvody.IpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.IpMaximalnyVZ = 6181D
			vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

			vSocPoistovnaOdvody.PvnMinimalnyVZ = 0D
			vSocPoistovnaOdvody.PvnMaximalnyVZ = 6181D
			vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1D

			vSocPoistovnaOdvody.UpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.UpMaximalnyVZ = 0D
			vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
			vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

			vSocPoistovnaOdvody.GpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.GpMaximalnyVZ = 6181D
			vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
			vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

			vSocPoistovnaOdvody.RfsMinimalnyVZ = 0D
			vSocPoistovnaOdvody.RfsMaximalnyVZ = 6181D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D
		End If
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		' 2018 - odvody
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2018, 1, 1, 0, 0, 0)))
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2018, 1, 1, 0, 0, 0)}
			vSocPoistovnaOdvody.NpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.NpMaximalnyVZ = 6384D
			vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

			vSocPoistovnaOdvody.SpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.SpMaximalnyVZ = 6384D
			vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
			vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

			vSocPoistovnaOdvody.IpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.IpMaximalnyVZ = 6384D
			vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

			vSocPoistovnaOdvody.PvnMinimalnyVZ = 0D
			vSocPoistovnaOdvody.PvnMaximalnyVZ = 6384D
			vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1D

			vSocPoistovnaOdvody.UpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.UpMaximalnyVZ = 0D
			vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
			vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

			vSocPoistovnaOdvody.GpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.GpMaximalnyVZ = 6384D
			vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
			vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

			vSocPoistovnaOdvody.RfsMinimalnyVZ = 0D
			vSocPoistovnaOdvody.RfsMaximalnyVZ = 6384D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D
		End If
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		' 2019 - odvody
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2019, 1, 1, 0, 0, 0)))
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2019, 1, 1, 0, 0, 0)}
			vSocPoistovnaOdvody.NpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.NpMaximalnyVZ = 6678D
			vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

			vSocPoistovnaOdvody.SpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.SpMaximalnyVZ = 6678D
			vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
			vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

			vSocPoistovnaOdvody.IpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.IpMaximalnyVZ = 6678D
			vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

			vSocPoistovnaOdvody.PvnMinimalnyVZ = 0D
			vSocPoistovnaOdvody.PvnMaximalnyVZ = 6678D
			vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1D

			vSocPoistovnaOdvody.UpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.UpMaximalnyVZ = 0D
			vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
			vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

			vSocPoistovnaOdvody.GpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.GpMaximalnyVZ = 6678D
			vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
			vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

			vSocPoistovnaOdvody.RfsMinimalnyVZ = 0D
			vSocPoistovnaOdvody.RfsMaximalnyVZ = 6678D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D
		End If
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		' 2020 - odvody
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2020, 1, 1, 0, 0, 0)))
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2020, 1, 1, 0, 0, 0)}
			vSocPoistovnaOdvody.NpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.NpMaximalnyVZ = 7091D
			vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

			vSocPoistovnaOdvody.SpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.SpMaximalnyVZ = 7091D
			vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
			vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

			vSocPoistovnaOdvody.IpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.IpMaximalnyVZ = 7091D
			vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

			vSocPoistovnaOdvody.PvnMinimalnyVZ = 0D
			vSocPoistovnaOdvody.PvnMaximalnyVZ = 7091D
			vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1D

			vSocPoistovnaOdvody.UpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.UpMaximalnyVZ = 0D
			vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
			vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

			vSocPoistovnaOdvody.GpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.GpMaximalnyVZ = 7091D
			vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
			vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

			vSocPoistovnaOdvody.RfsMinimalnyVZ = 0D
			vSocPoistovnaOdvody.RfsMaximalnyVZ = 7091D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D
		End If
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		' 2021 - odvody
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2021, 1, 1, 0, 0, 0)))
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2021, 1, 1, 0, 0, 0)}
			vSocPoistovnaOdvody.NpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.NpMaximalnyVZ = 7644D
			vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

			vSocPoistovnaOdvody.SpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.SpMaximalnyVZ = 7644D
			vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
			vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

			vSocPoistovnaOdvody.IpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.IpMaximalnyVZ = 7644D
			vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

			vSocPoistovnaOdvody.PvnMinimalnyVZ = 0D
			vSocPoistovnaOdvody.PvnMaximalnyVZ = 7644D
			vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1D

			vSocPoistovnaOdvody.UpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.UpMaximalnyVZ = 0D
			vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
			vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

			vSocPoistovnaOdvody.GpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.GpMaximalnyVZ = 7644D
			vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
			vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

			vSocPoistovnaOdvody.RfsMinimalnyVZ = 0D
			vSocPoistovnaOdvody.RfsMaximalnyVZ = 7644D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D
		End If
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		' 2022 - odvody
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2022, 1, 1, 0, 0, 0)))
		' Create-only block for the common ceiling 7931. A record under this same date that
		' carries 8477 in NpMaximalnyVZ is removed further down, once the 2023 record has been
		' handled.
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2022, 1, 1, 0, 0, 0)}
			vSocPoistovnaOdvody.NpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.NpMaximalnyVZ = 7931D
			vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

			vSocPoistovnaOdvody.SpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.SpMaximalnyVZ = 7931D
			vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
			vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

			vSocPoistovnaOdvody.IpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.IpMaximalnyVZ = 7931D
			vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

			vSocPoistovnaOdvody.PvnMinimalnyVZ = 0D
			vSocPoistovnaOdvody.PvnMaximalnyVZ = 7931D
			vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1D
			vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1D

			vSocPoistovnaOdvody.UpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.UpMaximalnyVZ = 0D
			vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
			vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

			vSocPoistovnaOdvody.GpMinimalnyVZ = 0D
			vSocPoistovnaOdvody.GpMaximalnyVZ = 7931D
			vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
			vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

			vSocPoistovnaOdvody.RfsMinimalnyVZ = 0D
			vSocPoistovnaOdvody.RfsMaximalnyVZ = 7931D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D
		End If
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		'#2023
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2023, 1, 1, 0, 0, 0)))
		' Written as one object initializer instead of separate assignments. The behavior stays
		' create-only: PlatnostOd and all figures are set at construction, and the state is filled
		' by the check below.
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {
						.PlatnostOd = New Date(2023, 1, 1, 0, 0, 0),
						.NpMinimalnyVZ = 0D,
						.NpMaximalnyVZ = 8477D,
						.NpOdvodZamestnanec = 1.4D,
						.NpOdvodZamestnavatel = 1.4D,
						.NpOdvodZamestnanecZnizeny = 1.4D,
						.NpOdvodZamestnavatelZnizeny = 1.4D,
						.SpMinimalnyVZ = 0D,
						.SpMaximalnyVZ = 8477D,	' Poistné na sociálne poistenie sa ráta z denného vymeriavacieho základu najviac do sumy 8 477,37 eura (od r. 2023)
						.SpOdvodZamestnanec = 4D,
						.SpOdvodZamestnavatel = 14D,
						.SpOdvodZamestnanecZnizeny = 4D,
						.SpOdvodZamestnavatelZnizeny = 14D,
						.IpMinimalnyVZ = 0D,
						.IpMaximalnyVZ = 8477D,	' Poistné na invalidné poistenie sa ráta z denného vymeriavacieho základu najviac do sumy 8 477,37 eura (od r. 2023)
						.IpOdvodZamestnanec = 3D,
						.IpOdvodZamestnavatel = 3D,
						.IpOdvodZamestnanecZnizeny = 3D,
						.IpOdvodZamestnavatelZnizeny = 3D,
						.PvnMinimalnyVZ = 0D,
						.PvnMaximalnyVZ = 8477D,	' Poistné na úrazové poistenie sa ráta z denného vymeriavacieho základu najviac do sumy 8 477,37 eura (od r. 2023)
						.PvnOdvodZamestnanec = 1D,
						.PvnOdvodZamestnavatel = 1D,
						.PvnOdvodZamestnanecZnizeny = 1D,
						.PvnOdvodZamestnavatelZnizeny = 1D,
						.UpMinimalnyVZ = 0D,
						.UpMaximalnyVZ = 0D,
						.UpOdvodZamestnavatel = 0.8D,
						.UpOdvodZamestnavatelZnizeny = 0.8D,
						.GpMinimalnyVZ = 0D,
						.GpMaximalnyVZ = 8477D,
						.GpOdvodZamestnavatel = 0.25D,
						.GpOdvodZamestnavatelZnizeny = 0.25D,
						.RfsMinimalnyVZ = 0D,
						.RfsMaximalnyVZ = 8477D,	' Poistné garančného fondu sa ráta z denného vymeriavacieho základu národného priemeru najviac do sumy 8 477,37 eura (od r. 2023)
						.RfsOdvodZamestnavatel = 4.75D,
						.RfsOdvodZamestnavatelZnizeny = 4.75D
		}
		End If
		' As before, the initializer sets no state, so a new 2023 record gets its OdvodPreStat
		' here.
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		' zmazanie duplicirovaneho zaznamu na 2022 upraveny na rok 2023
		Dim vUpraveneSocPoisOdvody As New XPCollectionSun(Of tSocPoistovnaOdvody)(Me.uow, CriteriaOperator.Parse(String.Format("GetDate({0})=? And {1}=?", "PlatnostOd", "NpMaximalnyVZ"), New Date(2022, 1, 1, 0, 0, 0), 8477D))
		' Selects the records dated at the start of 2022 whose NpMaximalnyVZ is 8477, the 2023
		' ceiling. A 2022 record holding 7931 does not match. String.Format fills in the property
		' names, giving GetDate(PlatnostOd)=? And NpMaximalnyVZ=? with the date and 8477 as
		' parameters. The step sits after the 2023 block, so the 2023 figures already exist when
		' the stray row goes.
		If vUpraveneSocPoisOdvody.Count > 0 Then
			' Delete on the collection marks each matching record for deletion in the unit of
			' work. The removal is written by the CommitChanges that ends the social section. The
			' Count check skips the call when nothing matches.
			Me.uow.Delete(vUpraveneSocPoisOdvody)
		End If

		'#2024
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2024, 1, 1, 0, 0, 0)))
		' Common ceiling 9128 for every branch except Up; the rates are as in every earlier
		' record.
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {
																.PlatnostOd = New Date(2024, 1, 1, 0, 0, 0),
																.NpMinimalnyVZ = 0D,
																.NpMaximalnyVZ = 9128D, ' Maximálny vymeriavací základ stanovený na výpočet ... sa zvýšil z hodnoty 8 477,00 € na hodnotu 9 128,00 €. 
																.NpOdvodZamestnanec = 1.4D,
																.NpOdvodZamestnavatel = 1.4D,
																.NpOdvodZamestnanecZnizeny = 1.4D,
																.NpOdvodZamestnavatelZnizeny = 1.4D,
																.SpMinimalnyVZ = 0D,
																.SpMaximalnyVZ = 9128D, ' ... Denný vymeriavací základ ... zvýšil z hodnoty 8 477,37 € na hodnotu 9 128,07 € 
															.SpOdvodZamestnanec = 4D,
															.SpOdvodZamestnavatel = 14D,
															.SpOdvodZamestnanecZnizeny = 4D,
															.SpOdvodZamestnavatelZnizeny = 14D,
															.IpMinimalnyVZ = 0D,
															.IpMaximalnyVZ = 9128D, ' ... Denný vymeriavací základ ... zvýšil z hodnoty 8 477,37 € na hodnotu 9 128,07 €. 
															.IpOdvodZamestnanec = 3D,
															.IpOdvodZamestnavatel = 3D,
															.IpOdvodZamestnanecZnizeny = 3D,
															.IpOdvodZamestnavatelZnizeny = 3D,
															.PvnMinimalnyVZ = 0D,
															.PvnMaximalnyVZ = 9128D,	' ...(Denný vymeriavací základ ... zvýšil z hodnoty 8 477,37 € na hodnotu 9 128,07 €)
															.PvnOdvodZamestnanec = 1D,
															.PvnOdvodZamestnavatel = 1D,
															.PvnOdvodZamestnanecZnizeny = 1D,
															.PvnOdvodZamestnavatelZnizeny = 1D,
															.UpMinimalnyVZ = 0D,
															.UpMaximalnyVZ = 0D,
															.UpOdvodZamestnavatel = 0.8D,
															.UpOdvodZamestnavatelZnizeny = 0.8D,
															.GpMinimalnyVZ = 0D,
															.GpMaximalnyVZ = 9128D, ' ...(Denný vymeriavací základ ... zvýšil z hodnoty 8 477,37 € na hodnotu 9 128,07 €)
															.GpOdvodZamestnavatel = 0.25D,
															.GpOdvodZamestnavatelZnizeny = 0.25D,
															.RfsMinimalnyVZ = 0D,
															.RfsMaximalnyVZ = 9128D, ' ...(Denný vymeriavací základ ... zvýšil z hodnoty 8 477,37 € na hodnotu 9 128,07 €)
															.RfsOdvodZamestnavatel = 4.75D,
															.RfsOdvodZamestnavatelZnizeny = 4.75D
															}
		End If
		' The initializer sets no OdvodPreStat, so this fill gives a new record its state, and it
		' also repairs an existing record that has none.
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		'#2025
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2025, 1, 1, 0, 0, 0)))
		' Common ceiling 15730. The ceilings and minimums are written as integer literals here,
		' while the rates keep their D suffix.
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {
																.PlatnostOd = New Date(2025, 1, 1, 0, 0, 0),
																.NpMinimalnyVZ = 0,
																.NpMaximalnyVZ = 15730,
																.NpOdvodZamestnanec = 1.4D,
																.NpOdvodZamestnavatel = 1.4D,
																.NpOdvodZamestnanecZnizeny = 1.4D,
																.NpOdvodZamestnavatelZnizeny = 1.4D,
																.SpMinimalnyVZ = 0,
																.SpMaximalnyVZ = 15730,
																.SpOdvodZamestnanec = 4D,
																.SpOdvodZamestnavatel = 14D,
																.SpOdvodZamestnanecZnizeny = 4D,
																.SpOdvodZamestnavatelZnizeny = 14D,
																.IpMinimalnyVZ = 0,
																.IpMaximalnyVZ = 15730,
																.IpOdvodZamestnanec = 3D,
																.IpOdvodZamestnavatel = 3D,
																.IpOdvodZamestnanecZnizeny = 3D,
																.IpOdvodZamestnavatelZnizeny = 3D,
																.PvnMinimalnyVZ = 0,
																.PvnMaximalnyVZ = 15730,
																.PvnOdvodZamestnanec = 1D,
																.PvnOdvodZamestnavatel = 1D,
																.PvnOdvodZamestnanecZnizeny = 1D,
																.PvnOdvodZamestnavatelZnizeny = 1D,
																.UpMinimalnyVZ = 0,
																.UpMaximalnyVZ = 0,
																.UpOdvodZamestnavatel = 0.8D,
																.UpOdvodZamestnavatelZnizeny = 0.8D,
																.GpMinimalnyVZ = 0,
																.GpMaximalnyVZ = 15730,
																.GpOdvodZamestnavatel = 0.25D,
																.GpOdvodZamestnavatelZnizeny = 0.25D,
																.RfsMinimalnyVZ = 0,
																.RfsMaximalnyVZ = 15730,
																.RfsOdvodZamestnavatel = 4.75D,
																.RfsOdvodZamestnavatelZnizeny = 4.75D
																}
		End If
		' Same state fill as in the earlier blocks, for both a found and a new record.
		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If

		'#2026
		vSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", New Date(2026, 1, 1, 0, 0, 0)))
		' This block differs from all earlier ones. The creation branch sets only PlatnostOd, and
		' every figure below is assigned whether the record was found or created, so each run
		' rewrites the stored values of this record. A ceiling corrected here therefore also
		' reaches databases that already hold the record.
		If vSocPoistovnaOdvody Is Nothing Then
			vSocPoistovnaOdvody = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2026, 1, 1, 0, 0, 0)}
		End If
		' Common ceiling 16764 for every branch except Up; the rates are those of every earlier
		' record.
		vSocPoistovnaOdvody.NpMinimalnyVZ = 0
		vSocPoistovnaOdvody.NpMaximalnyVZ = 16764
		vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
		vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
		vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
		vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

		vSocPoistovnaOdvody.SpMinimalnyVZ = 0
		vSocPoistovnaOdvody.SpMaximalnyVZ = 16764
		vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
		vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
		vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
		vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

		vSocPoistovnaOdvody.IpMinimalnyVZ = 0
		vSocPoistovnaOdvody.IpMaximalnyVZ = 16764
		vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
		vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
		vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
		vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

		vSocPoistovnaOdvody.PvnMinimalnyVZ = 0
		vSocPoistovnaOdvody.PvnMaximalnyVZ = 16764
		vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1
		vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1
		vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1
		vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1

		vSocPoistovnaOdvody.UpMinimalnyVZ = 0
		vSocPoistovnaOdvody.UpMaximalnyVZ = 0
		vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
		vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

		vSocPoistovnaOdvody.GpMinimalnyVZ = 0
		vSocPoistovnaOdvody.GpMaximalnyVZ = 16764
		vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
		vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

		vSocPoistovnaOdvody.RfsMinimalnyVZ = 0
		vSocPoistovnaOdvody.RfsMaximalnyVZ = 16764
		vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
		vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D

		If vSocPoistovnaOdvody.OdvodPreStat Is Nothing Then
			vSocPoistovnaOdvody.OdvodPreStat = vStatSK
		End If
		' Explicit Save for this record before the next block reuses the variable; the next record
		' gets its own Save.
		vSocPoistovnaOdvody.Save()

		'#2027
		Dim vSocPoistOdv27 As tSocPoistovnaOdvody = Me.uow.FindObject(Of tSocPoistovnaOdvody)(
				CriteriaOperator.Parse("GetDate(PlatnostOd)=? And OdvodPreStat=?", New Date(2027, 1, 1), vStatSK))
		' Unlike every earlier social block, this lookup also requires OdvodPreStat to match the
		' state from the start. The date is given without time components; GetDate on the stored
		' value handles any time part there.
		If vSocPoistOdv27 Is Nothing Then
			' A new record gets its state in the initializer, so no separate state check follows.
			' As in the older blocks, every figure inside this If is set only when the record is
			' new.
			vSocPoistOdv27 = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2027, 1, 1), .OdvodPreStat = vStatSK}

			' vSocPoistovnaOdvody is pointed at the same new object so the assignments below read
			' like those of the other blocks. vSocPoistOdv27 is the name used again after End If.
			vSocPoistovnaOdvody = vSocPoistOdv27
			vSocPoistovnaOdvody.NpMinimalnyVZ = 0
			' Common ceiling 17820 for every branch except Up.
			vSocPoistovnaOdvody.NpMaximalnyVZ = 17820

			vSocPoistovnaOdvody.NpOdvodZamestnanec = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatel = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnanecZnizeny = 1.4D
			vSocPoistovnaOdvody.NpOdvodZamestnavatelZnizeny = 1.4D

			vSocPoistovnaOdvody.SpMinimalnyVZ = 0
			vSocPoistovnaOdvody.SpMaximalnyVZ = 17820
			vSocPoistovnaOdvody.SpOdvodZamestnanec = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatel = 14D
			vSocPoistovnaOdvody.SpOdvodZamestnanecZnizeny = 4D
			vSocPoistovnaOdvody.SpOdvodZamestnavatelZnizeny = 14D

			vSocPoistovnaOdvody.IpMinimalnyVZ = 0
			vSocPoistovnaOdvody.IpMaximalnyVZ = 17820
			vSocPoistovnaOdvody.IpOdvodZamestnanec = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatel = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnanecZnizeny = 3D
			vSocPoistovnaOdvody.IpOdvodZamestnavatelZnizeny = 3D

			vSocPoistovnaOdvody.PvnMinimalnyVZ = 0
			vSocPoistovnaOdvody.PvnMaximalnyVZ = 17820
			vSocPoistovnaOdvody.PvnOdvodZamestnanec = 1
			vSocPoistovnaOdvody.PvnOdvodZamestnavatel = 1
			vSocPoistovnaOdvody.PvnOdvodZamestnanecZnizeny = 1
			vSocPoistovnaOdvody.PvnOdvodZamestnavatelZnizeny = 1

			vSocPoistovnaOdvody.UpMinimalnyVZ = 0
			vSocPoistovnaOdvody.UpMaximalnyVZ = 0
			vSocPoistovnaOdvody.UpOdvodZamestnavatel = 0.8D
			vSocPoistovnaOdvody.UpOdvodZamestnavatelZnizeny = 0.8D

			vSocPoistovnaOdvody.GpMinimalnyVZ = 0
			vSocPoistovnaOdvody.GpMaximalnyVZ = 17820
			vSocPoistovnaOdvody.GpOdvodZamestnavatel = 0.25D
			vSocPoistovnaOdvody.GpOdvodZamestnavatelZnizeny = 0.25D

			vSocPoistovnaOdvody.RfsMinimalnyVZ = 0
			vSocPoistovnaOdvody.RfsMaximalnyVZ = 17820
			vSocPoistovnaOdvody.RfsOdvodZamestnavatel = 4.75D
			vSocPoistovnaOdvody.RfsOdvodZamestnavatelZnizeny = 4.75D

			' Pfp appears only in this record. With its 0.5 the employer rates add up to 25.7
			' instead of 25.2.
			vSocPoistovnaOdvody.PfpOdvodZamestnavatel = 0.5D
			vSocPoistovnaOdvody.PfpOdvodZamestnavatelZnizeny = 0.5D

		End If

		' Runs for both found and new records. MaximalnyVZSportovec is set to 4860 only while it
		' reads zero, so a nonzero value already stored is kept. 4860 is three times the 1620 set
		' just below.
		If vSocPoistOdv27.MaximalnyVZSportovec = 0D Then
			vSocPoistOdv27.MaximalnyVZSportovec = 4860D
		End If
		' Same fill-when-zero rule for PriemernaMesacnaMzdaPreSP: an existing nonzero value
		' survives reruns.
		If vSocPoistOdv27.PriemernaMesacnaMzdaPreSP = 0D Then
			vSocPoistOdv27.PriemernaMesacnaMzdaPreSP = 1620D
		End If
		' Saved in both branches, so the two filled fields persist even when the record already
		' existed.
		vSocPoistOdv27.Save()

		' Saves the social insurer object found or created at the start of the section.
		vSocPoistovna.Save()
		' Second commit: it writes the social insurer, the new or refreshed social records and the
		' deletion together, before the tax section starts.
		Me.uow.CommitChanges()

#End Region

#End Region

#Region " Finančná správa "

		' Looked up by display name, like the social insurer.
		Dim vFinancnaSprava As tFinancnaSprava = Me.uow.FindObject(Of tFinancnaSprava)(CriteriaOperator.Parse("Nazov=?", "Finančná správa - daňová sekcia"))
		' Created only when missing and committed at once. An existing record is left exactly as
		' stored, with no field refreshed, and in that case nothing is committed here.
		If vFinancnaSprava Is Nothing Then
			vFinancnaSprava = New tFinancnaSprava(uow)
			vFinancnaSprava.IdOrganizacie = "du"
			vFinancnaSprava.Nazov = "Finančná správa - daňová sekcia"
			vFinancnaSprava.KonstantnySymbol = "1744"
			vFinancnaSprava.Save()
			Me.uow.CommitChanges()
		End If

		' Reused for every tax band row. After each Select Case it refers to the row assigned last
		' in that case, and that row alone is passed to Save.
		Dim vPamDanSadzba As tPamDanSadzba = Nothing


		' One iteration per tax year, 18 in all, each ending in its own commit. The Select Case
		' uses one of three row styles. From 2015 on, bands are keyed by type, year and rate and
		' overwritten on every run. For 2013 and 2014 they are keyed by their exact bounds and
		' written only when missing. Older years get a single flat band.
		For vRok As Integer = 2009 To 2026
			' Cases are listed newest first while the loop runs oldest first. Their order does not
			' matter, because each year matches exactly one case; 2009 to 2012 fall to Case Else.
			Select Case vRok
				Case 2026
					' Here the criteria text is built with String.Format, but the result, TypDane
					' = ? AND Rok = ? AND PercentoDane = ?, equals the literal used for the years
					' below. Because PercentoDane is part of the key, changing a band's rate adds
					' a new row and leaves the row with the old rate in place.
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", "TypDane", "Rok", "PercentoDane"), EnumTypDane.Mesačná, vRok, 19))
					' Only type and year are set at creation. Bounds, base amount and rate are
					' written below for found and new rows alike, so reruns refresh them.
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = vRok}
					' This year has four monthly bands, at 19, 25, 30 and 35, while every earlier
					' year has at most two. Each lower bound is the previous upper bound plus one
					' cent: 3665.28 to 3665.29, 5029.10 to 5029.11 and 6250.86 to 6250.87.
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 3665.28D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", "TypDane", "Rok", "PercentoDane"), EnumTypDane.Mesačná, vRok, 25))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 3665.29
					vPamDanSadzba.ZakladDaneDo = 5029.1D
					' CiastkaDane is the lower band's top multiplied by its 19 rate: 3665.28 ×
					' 0.19 = 696.4032, stored to four decimals. In most years of the loop the
					' second band's CiastkaDane is formed this way, sometimes cut to two decimals.
					vPamDanSadzba.CiastkaDane = 696.4032D
					vPamDanSadzba.PercentoDane = 25D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", "TypDane", "Rok", "PercentoDane"), EnumTypDane.Mesačná, vRok, 30))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 5029.11
					vPamDanSadzba.ZakladDaneDo = 6250.86D
					' 1037.3582 = 696.4032 + (5029.10 − 3665.28) × 0.25 = 696.4032 + 340.955. So
					' each band's base amount adds the full width of the band below at that band's
					' rate.
					vPamDanSadzba.CiastkaDane = 1037.3582D
					vPamDanSadzba.PercentoDane = 30D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", "TypDane", "Rok", "PercentoDane"), EnumTypDane.Mesačná, vRok, 35))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 6250.87D
					vPamDanSadzba.ZakladDaneDo = 9999999D
					' 1403.8862 = 1037.3582 + (6250.86 − 5029.10) × 0.30 = 1037.3582 + 366.528.
					' The open top bound here is 9999999, while the open top bands of the other
					' years use 9999999999.
					vPamDanSadzba.CiastkaDane = 1403.8862D
					vPamDanSadzba.PercentoDane = 35D

					' The annual bands repeat the four-band layout at yearly amounts and are keyed
					' the same way, with EnumTypDane.Ročná in place of Mesačná.
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", "TypDane", "Rok", "PercentoDane"), EnumTypDane.Ročná, vRok, 19))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 43983.32D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", "TypDane", "Rok", "PercentoDane"), EnumTypDane.Ročná, vRok, 25))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 43983.33D
					vPamDanSadzba.ZakladDaneDo = 60349.21D
					' 8356.8308 = 43983.32 × 0.19.
					vPamDanSadzba.CiastkaDane = 8356.8308D
					vPamDanSadzba.PercentoDane = 25D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", "TypDane", "Rok", "PercentoDane"), EnumTypDane.Ročná, vRok, 30))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 60349.22D
					vPamDanSadzba.ZakladDaneDo = 75010.32D
					' 12448.3033 = 8356.8308 + (60349.21 − 43983.32) × 0.25 = 8356.8308 +
					' 4091.4725.
					vPamDanSadzba.CiastkaDane = 12448.3033D
					vPamDanSadzba.PercentoDane = 30D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", "TypDane", "Rok", "PercentoDane"), EnumTypDane.Ročná, vRok, 35))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 75010.33
					vPamDanSadzba.ZakladDaneDo = 9999999.0D
					' 16846.6363 = 12448.3033 + (75010.32 − 60349.21) × 0.30 = 12448.3033 +
					' 4398.333. This annual 35 row is the one left in vPamDanSadzba for the Save
					' at the end of the iteration.
					vPamDanSadzba.CiastkaDane = 16846.6363D
					vPamDanSadzba.PercentoDane = 35D

				' Two bands per type this year, with the same upsert by type, year and rate as
				' above. Only the 19 and 25 rows are looked up, so rows of this year stored under
				' other rates are neither read nor changed.
				Case 2025
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", "TypDane", "Rok", "PercentoDane"), EnumTypDane.Mesačná, vRok, 19))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 4036.79D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", "TypDane", "Rok", "PercentoDane"), EnumTypDane.Mesačná, vRok, 25))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = vRok}
					' 4036.8 is 4036.79 plus one cent, so the two monthly bands meet without a
					' gap.
					vPamDanSadzba.ZakladDaneOd = 4036.8
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					' 766.99 is 4036.79 × 0.19 = 766.9901 kept to two decimals.
					vPamDanSadzba.CiastkaDane = 766.99D
					vPamDanSadzba.PercentoDane = 25D


					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", "TypDane", "Rok", "PercentoDane"), EnumTypDane.Ročná, vRok, 19))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 48441.43D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", "TypDane", "Rok", "PercentoDane"), EnumTypDane.Ročná, vRok, 25))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 48441.44D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					' 9203.8717 = 48441.43 × 0.19, kept to four decimals.
					vPamDanSadzba.CiastkaDane = 9203.8717D
					vPamDanSadzba.PercentoDane = 25D

				' From this year down, the criteria are written as a literal string. The key and
				' the overwrite behavior are the same as for the years above.
				Case 2024
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 19))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 3961.5D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 25))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 3961.51D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					' 752.685 = 3961.50 × 0.19, and the band starts at 3961.51, one cent above the
					' first band's top.
					vPamDanSadzba.CiastkaDane = 752.685D
					vPamDanSadzba.PercentoDane = 25D


					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 19))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 47537.98D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 25))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 47537.99D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					' 9032.2162 = 47537.98 × 0.19.
					vPamDanSadzba.CiastkaDane = 9032.2162D
					vPamDanSadzba.PercentoDane = 25D

				' Same two-band layout, with this year's split at 3453.79 monthly and 41445.46
				' annually.
				Case 2023
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 19))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 3453.79D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 25))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 3453.8
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					' 656.2201 = 3453.79 × 0.19. The annual 7874.6374 below is 41445.46 × 0.19 in
					' the same way.
					vPamDanSadzba.CiastkaDane = 656.2201D
					vPamDanSadzba.PercentoDane = 25D


					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 19))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 41445.46D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 25))
					If vPamDanSadzba Is Nothing Then vPamDanSadzba = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = vRok}
					vPamDanSadzba.ZakladDaneOd = 41445.47D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					vPamDanSadzba.CiastkaDane = 7874.6374D
					vPamDanSadzba.PercentoDane = 25D

				' From this year down, the creation branch uses separate statements instead of an
				' initializer. It still sets only type and year, and the figures after End If
				' overwrite both new and found rows.
				Case 2022
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 19))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 3212.75D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 25))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 3212.75D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					' 610.4225 = 3212.75 × 0.19.
					vPamDanSadzba.CiastkaDane = 610.4225D
					vPamDanSadzba.PercentoDane = 25D


					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 19))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Ročná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 38553D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 25))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Ročná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 38553.01D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					' 7325.07 = 38553 × 0.19 exactly, and the annual 25 band starts at 38553.01.
					vPamDanSadzba.CiastkaDane = 7325.07D
					vPamDanSadzba.PercentoDane = 25D

				' Monthly split at 3165.16. Its 601.38 comes from 3165.16 × 0.19 = 601.3804 kept
				' to two decimals.
				Case 2021
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 19))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 3165.16D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 25))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 3165.17D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					vPamDanSadzba.CiastkaDane = 601.38D
					vPamDanSadzba.PercentoDane = 25D


					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 19))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Ročná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 37981.94D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 25))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Ročná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 37981.95D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					vPamDanSadzba.CiastkaDane = 7216.5705D
					vPamDanSadzba.PercentoDane = 25D


				' Split at 3096.94 monthly and 37163.36 annually. 588.41 comes from 3096.94 × 0.19
				' = 588.4186 cut to two decimals, and 7061.0384 = 37163.36 × 0.19.
				Case 2020
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 19))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 3096.94D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 25))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 3096.95D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					vPamDanSadzba.CiastkaDane = 588.41D
					vPamDanSadzba.PercentoDane = 25D


					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 19))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Ročná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 37163.36D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 25))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Ročná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 37163.37D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					vPamDanSadzba.CiastkaDane = 7061.0384D
					vPamDanSadzba.PercentoDane = 25D


				' Here 574.05 comes from 3021.35 × 0.19 = 574.0565 and 6888.71 from 36256.38 ×
				' 0.19 = 6888.7122, both cut to two decimals.
				Case 2019
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 19))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 3021.35D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 25))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 3021.36D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					vPamDanSadzba.CiastkaDane = 574.05D
					vPamDanSadzba.PercentoDane = 25D


					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 19))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Ročná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 36256.38D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 25))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Ročná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 36256.39D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					vPamDanSadzba.CiastkaDane = 6888.71D
					vPamDanSadzba.PercentoDane = 25D

				' 558.41 comes from 2939.01 × 0.19 = 558.4119 and 6700.93 from 35268.06 × 0.19 =
				' 6700.9314, cut to two decimals.
				Case 2018
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 19))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 2939.01D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 25))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 2939.02D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					vPamDanSadzba.CiastkaDane = 558.41D
					vPamDanSadzba.PercentoDane = 25D


					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 19))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Ročná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 35268.06D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 25))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Ročná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 35268.07D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					vPamDanSadzba.CiastkaDane = 6700.93D
					vPamDanSadzba.PercentoDane = 25D

				' One case serves three years. Each pass with vRok 2015, 2016 or 2017 looks up and
				' writes its own four rows with identical figures, so the three years hold 12
				' separate rows, and an edit here changes them all together.
				Case 2017, 2016, 2015
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 19))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 2918.53D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, vRok, 25))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 2918.54D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					' 554.52 comes from 2918.53 × 0.19 = 554.5207.
					vPamDanSadzba.CiastkaDane = 554.52D
					vPamDanSadzba.PercentoDane = 25D


					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 19))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Ročná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 0.01D
					vPamDanSadzba.ZakladDaneDo = 35022.31D
					vPamDanSadzba.CiastkaDane = 0D
					vPamDanSadzba.PercentoDane = 19D

					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, vRok, 25))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Ročná
						vPamDanSadzba.Rok = vRok
					End If
					vPamDanSadzba.ZakladDaneOd = 35022.32D
					vPamDanSadzba.ZakladDaneDo = 9999999999D
					' 6654.23 comes from 35022.31 × 0.19 = 6654.2389.
					vPamDanSadzba.CiastkaDane = 6654.23D
					vPamDanSadzba.PercentoDane = 25D

				' This year and the next use another style. Rows are found by type, year and exact
				' bounds, and all figures are written only when a row is created, so an existing
				' row with these bounds is never changed. Only monthly bands are handled here,
				' with the same bounds and base amount as the 2015 to 2017 case.
				Case 2014
					' If a stored bound differs from these literals, no row matches and a second
					' row for the same band is created alongside it.
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND ZakladDaneOd = ? AND ZakladDaneDo = ?",
																							EnumTypDane.Mesačná, vRok, 0.01, 2918.53))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
						vPamDanSadzba.ZakladDaneOd = 0.01D
						vPamDanSadzba.ZakladDaneDo = 2918.53D
						vPamDanSadzba.CiastkaDane = 0D
						vPamDanSadzba.PercentoDane = 19D
					End If
					' Second monthly band, open at the top. The 554.52 base amount is the same as
					' in the three later years.
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND ZakladDaneOd = ? AND ZakladDaneDo = ?",
																							EnumTypDane.Mesačná, vRok, 2918.54, 9999999999L))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
						vPamDanSadzba.ZakladDaneOd = 2918.54D
						vPamDanSadzba.ZakladDaneDo = 9999999999D
						vPamDanSadzba.CiastkaDane = 554.52D
						vPamDanSadzba.PercentoDane = 25D
					End If

				' Monthly split at 2866.81. 544.69 comes from 2866.81 × 0.19 = 544.6939 cut to two
				' decimals.
				Case 2013
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND ZakladDaneOd = ? AND ZakladDaneDo = ?",
																							EnumTypDane.Mesačná, vRok, 0.01, 2866.81))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
						vPamDanSadzba.ZakladDaneOd = 0.01D
						vPamDanSadzba.ZakladDaneDo = 2866.81D
						vPamDanSadzba.CiastkaDane = 0D
						vPamDanSadzba.PercentoDane = 19D
					End If
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND ZakladDaneOd = ? AND ZakladDaneDo = ?",
																							EnumTypDane.Mesačná, vRok, 2866.82, 9999999999L))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
						vPamDanSadzba.ZakladDaneOd = 2866.82D
						vPamDanSadzba.ZakladDaneDo = 9999999999D
						vPamDanSadzba.CiastkaDane = 544.69D
						vPamDanSadzba.PercentoDane = 25D
					End If

				' Reached for 2009 to 2012, the years with no explicit case.
				Case Else
					' The key here is type and year only. If any monthly row exists for the year,
					' nothing is created or changed, whatever its bounds or rate. A new row is a
					' single flat band from 0.01 to 9999999999 at 19, with no base amount.
					vPamDanSadzba = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ?", EnumTypDane.Mesačná, vRok))
					If vPamDanSadzba Is Nothing Then
						vPamDanSadzba = New tPamDanSadzba(uow)
						vPamDanSadzba.TypDane = EnumTypDane.Mesačná
						vPamDanSadzba.Rok = vRok
						vPamDanSadzba.ZakladDaneOd = 0.01D
						vPamDanSadzba.ZakladDaneDo = 9999999999D
						vPamDanSadzba.CiastkaDane = 0D
						vPamDanSadzba.PercentoDane = 19D
					End If

			End Select

			' Saves the row assigned last in the case: the annual 25 row for 2015 to 2025, the
			' annual 35 row for 2026, and the second monthly band for 2013 and 2014. In Case Else
			' a found row is saved unchanged.
			vPamDanSadzba.Save()
			' Commits the year's rows before the next iteration, so a failure in a later year
			' leaves all earlier years committed.
			uow.CommitChanges()
		Next


#End Region

	End Sub

#End Region

End Class
