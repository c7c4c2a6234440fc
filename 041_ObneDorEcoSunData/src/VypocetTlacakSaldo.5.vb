' Builds the rows behind saldo reports and appends them to the shared prehladDokladovCollection.
' That collection is created on first use with the row type of whichever method runs first, and is
' never cleared here, so later calls add to earlier rows. VypocetSaldoOpravnePolozky writes one
' row per saldo document with its summed OpravnePolozky values. VypocetSaldoPoDokladoch writes one
' row per organization name, variable symbol and document number. Overdue limits are parsed by
' DajHranice into ordered buckets, which DajTextHranice and DajCisloHranice search by days past
' due.
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.ExtensionsQuery
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports System.Math
Imports ObneDor.EcoSun.Data.vzor
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms
Imports ObneDor.Fw.Win.ReportData

Partial Public Class VypocetTlacakSaldo

    ''' <summary>
    ''' Vypocita saldo opravnej polozky na zaklade DS za zadane obdobie
    ''' </summary>
    ''' <param name="lZoznamPartnerov">Zoznam Organizacii - Partnerov</param>
    ''' <param name="lOdDo">Period od/do pre zostavu</param>
    ''' <param name="zvoleneTypyDokladov"></param>
    Public Sub VypocetSaldoOpravnePolozky(ByVal lZoznamPartnerov As List(Of Guid), lOdDo As Tuple(Of Date, Date), Optional ByVal zvoleneTypyDokladov As List(Of String) = Nothing)
        ' The collection is created only when it is missing, so rows from this call are appended
        ' to any rows already in it.
        If prehladDokladovCollection Is Nothing Then
            prehladDokladovCollection = New XPCollectionSunDisplay(uow, GetType(tTlacakSaldoOprPol), False)
        End If
        ' Only saldos that have at least one OpravnePolozky entry take part.
        Dim saldoQuery = (From sal In New XPQuery(Of tSaldo)(uow) Where sal.OpravnePolozky.Count > 0)
        saldoQuery = DajSaldoFiltrovanePodlaTypovDokl(saldoQuery, zvoleneTypyDokladov)
        Dim norritecVybranychPartnerov As List(Of tSaldo)
        ' The partner filter yields a list of saldos of the chosen organizations. Saldos without
        ' any organization are then added regardless of the partner list.
        norritecVybranychPartnerov = ExtensionsQuery.WhereMemberInSequence(saldoQuery, Function(x) x.Organizacia.Oid, lZoznamPartnerov)
        norritecVybranychPartnerov.AddRange((From x In saldoQuery Where x.Organizacia Is Nothing).ToList)

        ' The date filter keeps both ends of lOdDo and runs in memory. Saldos without an
        ' organization sort by a null name and get Guid.Empty as their Oid. Every amount is the
        ' sum over all OpravnePolozky entries of the saldo. PercentoOprPol is turned into a
        ' fraction, so a stored 25 becomes 0.25, and DniPoSplatnosti stays empty.
        Dim norritecSaldoPol = From sal In norritecVybranychPartnerov.Where(Function(a) a.Datum >= lOdDo.Item1 And a.Datum <= lOdDo.Item2).OrderBy(Function(a) a.Organizacia?.Nazov).ThenBy(Function(a) a.VarSymbol).ThenBy(Function(a) a.CisloDokladu).ThenBy(Function(a) a.Datum).ThenBy(Function(a) a.Datum)
                            Select New With {.CisloDokladu = sal.CisloDokladu, .OrganizaciaOid = If(sal.Organizacia?.Oid, Guid.Empty), .OrganizaciaNazov = sal.Organizacia?.Nazov, .Predpis = sal.OpravnePolozky.Sum(Function(a) a.SumaSaldoPredpis), .Uhrada = sal.OpravnePolozky.Sum(Function(a) a.SumaSaldoUhrada), .OprPolUctPS = sal.OpravnePolozky.Sum(Function(a) a.CumulativeOprPolUctPS), .OprPolUctTvorba = sal.OpravnePolozky.Sum(Function(a) a.CumulativeOprPolUctTvorba), .OprPolUctZrusenie = sal.OpravnePolozky.Sum(Function(a) a.CumulativeOprPolUctZrusenie), .OprPolUctStav = sal.OpravnePolozky.Sum(Function(a) a.CumulativeOprPolUctStav), .OprPolDanPS = sal.OpravnePolozky.Sum(Function(a) a.CumulativeOprPolDanPS), .OprPolDanTvorba = sal.OpravnePolozky.Sum(Function(a) a.CumulativeOprPolDanTvorba), .OprPolDanZrusenie = sal.OpravnePolozky.Sum(Function(a) a.CumulativeOprPolDanZrusenie), .OprPolDanStav = sal.OpravnePolozky.Sum(Function(a) a.CumulativeOprPolDanStav), .DatumSplatnosti = sal.DatumSplatnosti, .DniPoSplatnosti = Nothing, .PercentoOprPol = sal.PercentoOprPol / 100}

        For Each sal In norritecSaldoPol
            Dim tracSal As New tTlacakSaldoOprPol(uow)
            tracSal.CisloDokladu = sal.CisloDokladu
            tracSal.OrganizaciaOid = sal.OrganizaciaOid
            tracSal.OrganizaciaNazov = sal.OrganizaciaNazov
            tracSal.Predpis = sal.Predpis
            tracSal.Uhrady = sal.Uhrada
            tracSal.OprPolUctPS = sal.OprPolUctPS
            tracSal.OprPolUctTvorba = sal.OprPolUctTvorba
            tracSal.OprPolUctZrusenie = sal.OprPolUctZrusenie
            tracSal.OprPolUctStav = sal.OprPolUctStav
            tracSal.OprPolDanPS = sal.OprPolDanPS
            tracSal.OprPolDanTvorba = sal.OprPolDanTvorba
            tracSal.OprPolDanZrusenie = sal.OprPolDanZrusenie
            tracSal.OprPolDanStav = sal.OprPolDanStav
            tracSal.DatumSplatnosti = sal.DatumSplatnosti
            tracSal.DniPoSplatnosti = sal.DniPoSplatnosti
            tracSal.PercentoOprPol = sal.PercentoOprPol
            ' Each projected saldo becomes exactly one report row.
            prehladDokladovCollection.Add(tracSal)
        Next
    End Sub

    ''' <summary>
    ''' Parses comma-separated day limits into buckets keyed by their upper bound. For "90,30,60"
    ''' the sorted limits give 0 → (-9999999..0, V splatnosti), 30 → (1..30), 60 → (31..60), 90 →
    ''' (61..90) and 9999999 → (91..9999999, Nad 90 dní).
    ''' </summary>
    Private Function DajHranice(lZoznamHranicText As String) As SortedDictionary(Of Integer, Hranica)
        Dim textyHranic = lZoznamHranicText.Split(",")
        Dim zoznamHranic As List(Of Integer)
        ' Any piece that is not an integer fails the conversion and returns Nothing. This includes
        ' empty text, which splits into one empty piece, and the caller treats Nothing as invalid
        ' limits.
        Try
            zoznamHranic = (From h In textyHranic Select hr = CInt(h) Order By hr).ToList
        Catch ex As Exception
            Return Nothing
        End Try

        Dim hranice As New SortedDictionary(Of Integer, Hranica)
        Dim posledna = New Hranica With {.HranicaOd = -9999999, .HranicaDo = 0, .Nazov = "V splatnosti"}
        hranice.Add(0, posledna)

        For Each hranica In zoznamHranic
            ' Each bucket starts one day after the previous bucket's upper bound, which keeps the
            ' ranges contiguous.
            Dim novaHranica = New Hranica With {.HranicaOd = posledna.HranicaDo + 1, .HranicaDo = hranica, .Nazov = $"Do {hranica} dní"}
            ' A repeated limit, or an input limit of 0 that collides with the in-maturity bucket,
            ' is skipped, and the previous bucket stays the base for the next one.
            If hranice.ContainsKey(hranica) Then
                'nemelo by sa stat, ak ano zachovame prvu hranicu, druhy vymazany prvok sa nepridava  
                Continue For
            End If

            hranice.Add(hranica, novaHranica)
            posledna = novaHranica
        Next

        ' The last bucket is open-ended and starts after the highest accepted limit.
        Dim vNad = New Hranica With {.HranicaOd = posledna.HranicaDo + 1, .HranicaDo = 9999999, .Nazov = $"Nad {posledna.HranicaDo} dní"}
        hranice.Add(9999999, vNad)
        Return hranice
    End Function

    ''' <summary>
    ''' Collects saldo items for the given partners and agendas as of kDatumu within lOdDo, then
    ''' turns them into one tTlacakSaldo per document group with a nonzero Rozdiel.
    ''' </summary>
    Public Sub VypocetSaldoPoDokladoch(
                             ByVal lZoznamPartnerov As List(Of Guid),
                             ByVal lZoznamTypov As List(Of eSaldoAgenda),
                             ByVal lZoznamHranicText As String,
                             ByVal kDatumu As Date,
                             lOdDo As Tuple(Of Date, Date),
                             Optional ByVal zvoleneTypyDokladov As List(Of String) = Nothing,
                             Optional odstraneniPartneri As Boolean = False)

        Dim saldoQuery As XPQuery(Of tSaldoPol)

        saldoQuery = New XPQuery(Of tSaldoPol)(uow)

        Dim tlacakSaldo As tTlacakSaldo = Nothing

        Dim aktualneTypySaldoText = DajZoznamAgiend(lZoznamTypov)
        Dim aktualneHranice = DajHranice(lZoznamHranicText)

        ' The collection is created before the limit check, so it exists even when invalid limits
        ' end the call early.
        If prehladDokladovCollection Is Nothing Then
            prehladDokladovCollection = New XPCollectionSunDisplay(uow, GetType(tTlacakSaldo), False)
        End If

        If aktualneHranice Is Nothing Then
            Info.Vystraha("Chybne zadané alebo žiadne hranice omeškania ! Hranice omeškania musia byť v tvare celých čísiel oddelených čiarkami, napr. 30,60,90 !")
            Return
        End If
        ' Organizations whose GCRecord is set are the ones XPO marks as deleted. Their Oids are
        ' appended to the caller's own partner list, which changes that list.
        If odstraneniPartneri Then
            Dim zoznamPartnerov2 = (From o As tOrganizacia In New XPCollectionSun(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, uow.GetClassInfo(GetType(tOrganizacia)),
                                                     DevExpress.Data.Filtering.CriteriaOperator.Parse("not isnull(GCRecord)"), True) Select o.Oid).ToList
            If zoznamPartnerov2?.Count > 0 Then
                lZoznamPartnerov.AddRange(zoznamPartnerov2)
            End If
        End If
        ' dnes begin
        If kDatumu = Nothing Then kDatumu = Today
        ' The time part is dropped, so only the calendar day counts.
        kDatumu = New Date(kDatumu.Year, kDatumu.Month, kDatumu.Day)

        ' vyber dokladov
        Dim tempData As New List(Of ReportTempData)

        Dim saldoSaldoPol = DajSaldoPol(kDatumu, lOdDo.ToValueTuple(), lZoznamTypov, zvoleneTypyDokladov, False, Nothing, Nothing, lZoznamPartnerov)
        ' Items without an organization are grouped under the placeholder name "[Bez
        ' organizácie]".
        tempData.AddRange((From a In saldoSaldoPol
                                    Select New ReportTempData With {.OrganizationName = If(a.Saldo.Organizacia?.Nazov, "[Bez organizácie]"),
                                                                    .SaldoPolOid = a.Oid,
                                                                    .SaldoDate = a.Saldo.Datum.Date,
                                                                    .DueDate = a.Saldo.DatumSplatnosti.Date,
                                                                    .VariableSymbol = a.Saldo.VarSymbol,
                                    .DocumentNumber = a.Saldo.CisloDokladu,
                                    .Formula = a.Predpis,
                                    .Payment = a.Uhrada,
                                    .Subtraction = a.Rozdiel}).ToList)
        ' Records the Oid of every fetched item, including items whose group is later dropped for
        ' a zero Rozdiel.
        SaldoPolPouzitePreTlacovku = (From x In tempData Select x.SaldoPolOid).ToList

        '' vyber tlacak
        Dim temp = tempData.GroupBy(Function(a) New With {Key a.OrganizationName, Key a.VariableSymbol, Key a.DocumentNumber}, Function(b) b, Function(c, d) New With
         {
             Key c.OrganizationName,
             Key c.VariableSymbol,
             Key c.DocumentNumber,
             .coll = d
         }).ToList
        ' Groups are keyed by organization name, not Oid, so two organizations with the same name,
        ' variable symbol and document number share one row. Each group becomes one tTlacakSaldo,
        ' and rows with a zero Rozdiel are removed.
        Dim tracSal As List(Of tTlacakSaldo) = (From x In temp Select GroupTracSaldo(x)).ToList
        tracSal = (From x In tracSal Where x.Rozdiel <> 0).ToList

        '' fill in collection ..
        prehladDokladovCollection.AddRange(tracSal)

    End Sub

    ''' <summary>
    ''' Joins the enum descriptions with ", ". An empty list gives String.Empty.
    ''' </summary>
    Private Shared Function DajZoznamAgiend(lZoznamTypov As List(Of eSaldoAgenda)) As String
        Dim zoznam As String = String.Empty
        For Each a As eSaldoAgenda In lZoznamTypov
            If String.IsNullOrEmpty(zoznam) Then
                zoznam = EnumHelper.GetDescription(a)
            Else
                zoznam &= ", " & EnumHelper.GetDescription(a)
            End If
        Next
        Return zoznam
    End Function

    ''' <summary>
    ''' The sorted dictionary is walked in ascending order of upper bounds, and the first bucket
    ''' that holds the day count wins. With limits 30,60,90, 45 days gives "Do 60 dní", -3 gives "V
    ''' splatnosti" and 120 gives "Nad 90 dní". Only counts above 9999999 reach the fallback text.
    ''' </summary>
    Private Function DajTextHranice(dniPoSplatnosti As Long, hranice As SortedDictionary(Of Integer, Hranica)) As String
        For Each hranica In hranice
            If dniPoSplatnosti <= hranica.Value.HranicaDo Then Return hranica.Value.Nazov
        Next
        Return "Chybná hodnota"
    End Function

    ''' <summary>
    ''' Uses the same search as DajTextHranice but returns the bucket's upper bound. With limits
    ''' 30,60,90, 45 days gives 60, and counts above 9999999 give -1.
    ''' </summary>
    Private Function DajCisloHranice(dniPoSplatnosti As Long, hranice As SortedDictionary(Of Integer, Hranica)) As Integer
        For Each hranica In hranice
            If dniPoSplatnosti <= hranica.Value.HranicaDo Then Return hranica.Value.HranicaDo
        Next
        Return -1
    End Function

End Class
