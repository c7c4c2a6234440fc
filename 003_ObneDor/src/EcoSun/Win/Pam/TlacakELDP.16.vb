' Builds the 2019-format monthly tax overview for one month of the application year from stored
' wage calculations, earlier monthly overviews and deviation records. One function opens its own
' unit of work and reads wage rows for three month ranges: the current month, the months returned
' by DajMinuleMesiaceDoPrehladu, and every earlier month of the year. It copies the totals into
' the shared PrehladNaDU structure. It then hands PrehladNaDU to PrepocitajHodnotyPrehladu2019,
' which fills the returned Decimal array. While this runs, the Neprepocitavaj flag is held True,
' and the function also writes the current month and year into the application settings.
Option Explicit On

Imports System.Data.SqlClient

Imports DevExpress.XtraEditors
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraReports.UI


Namespace EcoSun.Win.Pam

Partial Public Class TlacakELDP
    Inherits TlacakEcoSun


#Region "Mesacne prehlady 2019"

    ''' <summary>
    ''' Returns the array filled by PrepocitajHodnotyPrehladu2019 and passes in_Ulozit through to
    ''' it. If the month has no wage calculations, nothing is computed and the array keeps its
    ''' default zeros.
    ''' </summary>
    Private Function VypocitajMesacnyPrehlad2019(ByVal in_Ulozit As Boolean, ByVal in_Mesiac As Integer) As Decimal()
        ' The upper bound is 32, so the array holds 33 elements with indexes 0 to 32, all starting
        ' at zero.
        Dim uInputs(32) As Decimal

        ' Every query and every new overview object below belongs to this unit of work, which is
        ' disposed when the Using block ends.
        Using uowPrehlad As New UnitOfWorkEcoSun(Uow.AplikaciaDataEcoSun)
            Dim rok = CInt(uowPrehlad.AplikaciaData.ROT.AppRok.Rok)
            ' This set of months is matched with Contains, so it decides which earlier months
            ' count as "previous" for both the wage rows and the overview sums.
            Dim predDoMesiac = DajMinuleMesiaceDoPrehladu(in_Mesiac, rok)

            Dim xpqVypocet = New XPQuery(Of tPamMzdyVypocet)(uowPrehlad)
            Dim xpqVypocetPolozky = New XPQuery(Of tPamMzdyVypocetPolozky)(uowPrehlad)
            Dim xpqPrehlad = New XPQuery(Of tPamMesacnyPrehlad)(uowPrehlad)

            ' The wage rows are copied into MzdyPrePrehlad objects, so all later Sum calls for the
            ' current month run in memory on this list.
            Dim mzdyAktualnyMesiac = (From b In xpqVypocet
                                      Where b.Rok = rok AndAlso b.Mesiac = in_Mesiac
                                      Select New MzdyPrePrehlad With {
                                          .Rok = b.Rok,
                                          .Mesiac = b.Mesiac,
                                          .VymeriavaciZakladDane = b.VymeriavaciZakladDane,
                                          .Dan = b.Dan,
                                          .DanOpravaMinObdobia = b.DanOpravaMinObdobia,
                                          .RocneZuctovanieDane = b.RocneZuctovanieDane,
                                          .DanovyBonus = b.DanovyBonus,
                                          .DanovyBonusRZD = b.DanovyBonusRZD,
                                          .M3_964 = b.M3_964,
                                          .ZamestnaneckaPremia = b.ZamestnaneckaPremia,
                                          .OslobodeneZP14Plat = b.OslobodeneZP14Plat,
                                          .DanovyBonusNaUroky = b.DanovyBonusNaUroky
                                      }).ToList()

            Dim mzdyPredMesiace As New List(Of MzdyPrePrehlad)
            ' Covers only the months returned by DajMinuleMesiaceDoPrehladu, which may be fewer
            ' than all earlier months.
            mzdyPredMesiace = (From b In xpqVypocet
                               Where b.Rok = rok AndAlso predDoMesiac.Contains(b.Mesiac)
                               Select New MzdyPrePrehlad With {
                                   .Rok = b.Rok,
                                   .Mesiac = b.Mesiac,
                                   .VymeriavaciZakladDane = b.VymeriavaciZakladDane,
                                   .Dan = b.Dan,
                                   .DanOpravaMinObdobia = b.DanOpravaMinObdobia,
                                   .RocneZuctovanieDane = b.RocneZuctovanieDane,
                                   .DanovyBonus = b.DanovyBonus,
                                   .DanovyBonusRZD = b.DanovyBonusRZD,
                                   .M3_964 = b.M3_964,
                                   .ZamestnaneckaPremia = b.ZamestnaneckaPremia,
                                   .OslobodeneZP14Plat = b.OslobodeneZP14Plat,
                                   .DanovyBonusNaUroky = b.DanovyBonusNaUroky
                                   }).ToList()

            Dim mzdyPredOd As New List(Of MzdyPrePrehlad)
            ' Covers every month of the year before in_Mesiac. This list goes to
            ' PreddavkyNaDanARocneZuctovanieDane.
            mzdyPredOd = (From b In xpqVypocet
                          Where b.Rok = rok AndAlso b.Mesiac < in_Mesiac
                          Select New MzdyPrePrehlad With {
                              .Rok = b.Rok,
                              .Mesiac = b.Mesiac,
                              .VymeriavaciZakladDane = b.VymeriavaciZakladDane,
                              .Dan = b.Dan,
                              .DanOpravaMinObdobia = b.DanOpravaMinObdobia,
                              .RocneZuctovanieDane = b.RocneZuctovanieDane,
                              .DanovyBonus = b.DanovyBonus,
                              .DanovyBonusRZD = b.DanovyBonusRZD,
                              .M3_964 = b.M3_964,
                              .ZamestnaneckaPremia = b.ZamestnaneckaPremia,
                              .OslobodeneZP14Plat = b.OslobodeneZP14Plat,
                              .DanovyBonusNaUroky = b.DanovyBonusNaUroky
                              }).ToList()

            ' This XPQuery is not turned into a list, so each Sum below that uses it runs a new
            ' query against the unit of work.
            Dim mesacnePredMesiace As XPQuery(Of tPamMesacnyPrehlad) = From x In New XPQuery(Of tPamMesacnyPrehlad)(uowPrehlad)
                                                                        Where predDoMesiac.Contains(x.Mesiac)

            ' Passed to PreddavkyNaDanARocneZuctovanieDane as the set of earlier monthly
            ' overviews.
            Dim mesacneAktualnyMesiac As XPQuery(Of tPamMesacnyPrehlad) = From x In New XPQuery(Of tPamMesacnyPrehlad)(uowPrehlad)
                                                                           Where x.Mesiac < in_Mesiac

            ' Set True before PrehladNaDU is filled and set back to False only after the Using
            ' block ends.
            Neprepocitavaj = True
            ' Nothing is computed unless at least one wage calculation exists for the month.
            If mzdyAktualnyMesiac.Count > 0 Then
                Dim rek As New VypocetRekapitulacieMiezd(uowPrehlad)
                Dim dbMinule As Decimal = 0

                ' Looks up a stored overview for the month; the criteria compare Mesiac only.
                Dim mpovod As tPamMesacnyPrehlad = CType(uowPrehlad.FindObject(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse($"{NameOf(tPamMesacnyPrehlad.Mesiac)}=?", in_Mesiac)), tPamMesacnyPrehlad)

                ' With no stored overview, a new one is started with I_r8par40ods8 at zero.
                ' Otherwise the stored values are loaded into PrehladNaDU, so any field not
                ' reassigned below keeps its stored value.
                If IsNothing(mpovod) Then
                    PrehladNaDU = New PamMesacnyPrehlad(uowPrehlad) With {.Mesiac = in_Mesiac, .I_r8par40ods8 = 0}
                Else
                    NaplnStrukturuPrehladu(PrehladNaDU, mpovod)
                End If

                'vratene bonusy
                PrehladNaDU.VratenyBonusZamnec = (From o In New XPQuery(Of tPamOdchylky)(uowPrehlad)
                                                  Where o.Mesiac = in_Mesiac And o.Hodnota1 < 0 _
                                                      And o.Odchylka.Kod = "2123").Sum(Function(x) x.Hodnota1)

                ' This value is set before the correction below, which can only lower it further.
                PrehladNaDU.RocneZuctovanie = mzdyAktualnyMesiac.Sum(Function(b) b.RocneZuctovanieDane)

                ' This flag starts True and is passed to PreddavkyNaDanARocneZuctovanieDane. Its
                ' value after the call decides below whether the earlier-month I_r3 total is kept.
                Dim neskorsieVypocty As Boolean = True

                PreddavkyNaDanARocneZuctovanieDane(in_Mesiac, mzdyPredOd, mesacneAktualnyMesiac, neskorsieVypocty)

                'MSV 107940
                'Ak je predbezne RZD v aktualnom mesiaci zaporne, musi sa opravit Preddavky tak, ze RZD sa odpocita od preddavkov zaporne cisla oddeluju
                Dim preddavkyRZD As Decimal = PrehladNaDU.PreddavkyNaDanMinMes + PrehladNaDU.RZDMinMes
                ' Example: if PreddavkyNaDanMinMes is 100 and RZDMinMes is -150, the sum is -50
                ' and RocneZuctovanie drops by 50. If the sum is zero or positive, nothing
                ' changes.
                If preddavkyRZD < 0 Then
                    PrehladNaDU.RocneZuctovanie += preddavkyRZD
                End If
                '--------

                PrehladNaDU.I_r0 = rek.VypocitajRiadok0Prehladu(uowPrehlad, in_Mesiac, CInt(uowPrehlad.AplikaciaData.ROT.AppRok.Rok), Nothing)

                ' Sums the I_r1 value of each current-month wage row.
                PrehladNaDU.I_r1 = mzdyAktualnyMesiac.Sum(Function(b) b.I_r1)

                ' Adds up I_r3 from the earlier monthly overviews, then changes the sign on the
                ' next line.
                PrehladNaDU.DanVyrovMinObdobiaMinMes = (From p In mesacnePredMesiace
                                                        Where p.Mesiac < in_Mesiac
                                                        Select p.I_r3).Sum()
                PrehladNaDU.DanVyrovMinObdobiaMinMes *= -1

                ' If the flag is still True after the call above, the earlier-month total is
                ' dropped and set to zero.
                If neskorsieVypocty Then
                    PrehladNaDU.DanVyrovMinObdobiaMinMes = 0
                End If


                ' Na rozrukovan√©
                PrehladNaDU.DanVyrovMzdy = mzdyPredMesiace.Sum(Function(b) b.VymeriavaciZakladDane)

                ' The sign is reversed, so a positive M3_964 total gives a negative value here.
                PrehladNaDU.DbZaMinuleRoky = mzdyAktualnyMesiac.Sum(Function(b) b.M3_964) * -1

                ' VyplatenyDBminuleRoky is set only when M3_964 summed to a positive amount.
                ' Otherwise it keeps the stored or default value.
                If PrehladNaDU.DbZaMinuleRoky < 0 Then
                    PrehladNaDU.VyplatenyDBminuleRoky = (mzdyAktualnyMesiac.Sum(Function(b) b.OslobodeneZP14Plat))
                End If

                PrehladNaDU.DanZaMinuleRoky = mzdyAktualnyMesiac.Sum(Function(b) b.Dan)
                ' Counts only those earlier overviews where PoukazanieBonusu is True. The next
                ' blocks do the same with PoukazaniePremie and PoukazanieDBUroky.
                PrehladNaDU.VratenyDanBonusDU = (From mp In mesacnePredMesiace
                                                 Where mp.Mesiac < in_Mesiac And mp.PoukazanieBonusu = True).Sum(Function(x) x.VratitBonus)


                ' Row 5, row 6 and row 7 amounts from earlier overviews are summed in the same way
                ' in the blocks that follow.
                PrehladNaDU.DBVyplatenyPrehlad = (From p In mesacnePredMesiace
                                                  Where p.Mesiac < in_Mesiac
                                                  Select p.I_r5).Sum()

                PrehladNaDU.DBVyplatenyMinMesMzdy = mzdyPredMesiace.Sum(Function(b) b.ZamestnaneckaPremia) +
                                                        mzdyPredMesiace.Sum(Function(b) b.ZamestnaneckaPremia)

                PrehladNaDU.DBAktualnyMesiac = mzdyAktualnyMesiac.Sum(Function(b) b.M3_964) +
                                                   mzdyAktualnyMesiac.Sum(Function(b) b.M3_964)


                PrehladNaDU.VratenaZamPremia = (From mp In mesacnePredMesiace
                                                Where mp.Mesiac < in_Mesiac And mp.PoukazaniePremie = True).Sum(Function(x) x.VratitPremiu)


                PrehladNaDU.ZPVyplatenaPrehlad = (From p In mesacnePredMesiace
                                                  Where p.Mesiac < in_Mesiac
                                                  Select p.I_r6).Sum()


                PrehladNaDU.ZPVyplatenaMinMesMzdy = mzdyPredMesiace.Sum(Function(b) b.OslobodeneZP14Plat)

                PrehladNaDU.VratenyBonusNaUroky = (From mp In mesacnePredMesiace
                                                   Where mp.Mesiac < in_Mesiac And mp.PoukazanieDBUroky = True).Sum(Function(x) x.VratitBonusNaUroky)


                PrehladNaDU.BonuUrokVyplPrehlad = (From p In mesacnePredMesiace
                                                   Where p.Mesiac < in_Mesiac
                                                   Select p.I_r7).Sum()
                ' Interest-bonus amounts are taken from the previous-month wage list and from the
                ' current-month wage list.
                PrehladNaDU.BonusUrokVyplMinMesMzdy = mzdyPredMesiace.Sum(Function(b) b.DanovyBonusNaUroky)
                PrehladNaDU.BonusUrokAktMesiac = mzdyAktualnyMesiac.Sum(Function(b) b.DanovyBonusNaUroky)

                ' This changes the shared settings object, not just the overview, so later code
                ' that reads these settings sees this month and year.
                CType(uowPrehlad.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = in_Mesiac
                CType(uowPrehlad.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = CInt(uowPrehlad.AplikaciaData.ROT.AppRok.Rok)

                Dim vyplatnyDen As Integer = 31
                Dim [global] As tNastaveniaPamGlobal = uowPrehlad.AplikaciaData.Nastavenia.GlobalPam
                ' A paying day outside 1 to 31 falls back to 31.
                If ([global].VyplatnyDen > 0 AndAlso [global].VyplatnyDen <= 31) Then
                    vyplatnyDen = [global].VyplatnyDen
                Else
                    vyplatnyDen = 31
                End If

                ' Takes the first day of the Obdobie month, adds two months and subtracts one day,
                ' which gives the last day of the month after Obdobie. Example: Obdobie 1 in 2019
                ' gives 1 Jan, then 1 Mar, then 28 Feb, so lastDayOfMonth is 28.
                Dim posledyDen As DateTime = New DateTime(CInt(uowPrehlad.AplikaciaData.ROT.AppRok.Rok), uowPrehlad.AplikaciaData.ROT.Obdobie, 1)
                posledyDen = posledyDen.AddMonths(2)
                posledyDen = posledyDen.AddDays(-1)
                Dim lastDayOfMonth As Integer = posledyDen.Day

                ' The deadline falls in the month after Obdobie, or in January of the next year
                ' when Obdobie equals RFtel. The paying day is capped at lastDayOfMonth, so a
                ' paying day of 31 becomes 28 for February 2019.
                PrehladNaDU.PoslednyDatumOdvodu = New Date(IIf(uowPrehlad.AplikaciaData.ROT.Obdobie = RFtel, CInt(uowPrehlad.AplikaciaData.ROT.AppRok.Rok) + 1, uowPrehlad.AplikaciaData.ROT.AppRok.Rok),
                                                               IIf(uowPrehlad.AplikaciaData.ROT.Obdobie = RFtel, 1, uowPrehlad.AplikaciaData.ROT.Obdobie + 1),
                                                               IIf(vyplatnyDen > lastDayOfMonth, lastDayOfMonth, vyplatnyDen))

                ' This call must come last because it reads the fully filled PrehladNaDU and
                ' writes the results into uInputs.
                PrepocitajHodnotyPrehladu2019(uInputs, uowPrehlad, in_Ulozit)
            End If
        End Using

        ' This runs after the unit of work is disposed, whether or not any wage rows were found.
        Neprepocitavaj = False

        Return uInputs
    End Function

#End Region


End Class
End Namespace
