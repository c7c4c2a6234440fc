' Builds a receivables/payables balance report as of a cutoff date by joining each tSaldo header
' with its tSaldoPol items through XPO LINQ queries in the shared unit of work. Rows are kept when
' the header's type is in the requested list and it was still open or unsettled at the cutoff. The
' result is materialised and turned into one tTlacakSaldo per header-item pair. Each is appended
' to prehladDokladovCollection, which other parts of the partial class read.
Imports ObneDor.Fw.Base.Base
Imports ObneDor.Fw.Data

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms

Partial Public Class VypocetTlacakSaldo

    Public Sub VypocetSaldoCezHlavicku(ByVal lZoznamTypov As List(Of eTypNorritec), ByVal lZoznamHranic As List(Of String), ByVal kDatumu As Date)
        Dim XpoSaldo As XPQuery(Of tSaldo) = (New XPQuery(Of tSaldo)(uow))
        Dim XpoSaldoPol As XPQuery(Of tSaldoPol) = (New XPQuery(Of tSaldoPol)(uow))
        Dim UckazovaneSaldoTypy As CriteriaOperator = Nothing
        Dim UckazovaneSaldoTypy_DoNeskor As CriteriaOperator = Nothing
        Dim UckazovaneSaldoTypy_Do60 As CriteriaOperator = Nothing
        Dim UckazovaneSaldoTypy_Do30 As CriteriaOperator = Nothing
        Dim UckazovaneSaldoTypy_Do14 As CriteriaOperator = Nothing
        Dim UckazovaneSaldoTypy_VSplatnosti As CriteriaOperator = Nothing
        Dim UckazovaneSaldoTypyCombined As CriteriaOperator = Nothing
        Dim vTlacakSaldo As tTlacakSaldo = Nothing
        ' The collection is created only on first use and never cleared here, so each call appends
        ' its rows to any rows from earlier calls.
        If prehladDokladovCollection Is Nothing Then prehladDokladovCollection = New ObneDor.Fw.Data.XPCollectionSunDisplay(uow, GetType(tTlacakSaldo), False)

        ' An unset Date parameter (the type's default value) means the report runs as of today;
        ' the time part is then dropped so every comparison below works on whole days.
        If kDatumu = #12:00:00 AM# Then kDatumu = Today
        kDatumu = kDatumu.Date

        ' Yields one row per saldo item. A header qualifies if base or Cm amounts still differ, if
        ' neither settlement flag is set, or if a flag is "U" but this item is dated after the
        ' cutoff (settled only later). The type filter is ANDed over that whole group.
        Dim query = From sal In XpoSaldo
                    Join
                pol In XpoSaldoPol
            On sal.Oid Equals pol.Saldo.Oid
                    Where ((sal.Predpis <> sal.Uhrada) Or (sal.CmPredpis <> sal.CmUhrada) Or (sal.U = "" AndAlso sal.Uz = "") Or (sal.U = "U" AndAlso pol.Datum.Date > kDatumu) Or (sal.Uz = "U" AndAlso pol.Datum.Date > kDatumu)) AndAlso (lZoznamTypov.Contains(sal.Typ))

        If lZoznamHranic.Contains("Nad 90 dní") Then
            UckazovaneSaldoTypy_DoNeskor = CriteriaOperator.Parse("DatumSplatnosti < ?", kDatumu.AddDays(-90))
            UckazovaneSaldoTypyCombined = GroupOperator.Combine(GroupOperatorType.Or, UckazovaneSaldoTypyCombined, UckazovaneSaldoTypy_DoNeskor)
        End If
        If lZoznamHranic.Contains("Do 90 dní") Then
            UckazovaneSaldoTypy_Do60 = CriteriaOperator.Parse("DatumSplatnosti >= ? And DatumSplatnosti < ?", kDatumu.AddDays(-90), kDatumu.AddDays(-60))
            UckazovaneSaldoTypyCombined = GroupOperator.Combine(GroupOperatorType.Or, UckazovaneSaldoTypyCombined, UckazovaneSaldoTypy_Do60)
        End If
        If lZoznamHranic.Contains("Do 60 dní") Then
            UckazovaneSaldoTypy_Do30 = CriteriaOperator.Parse("DatumSplatnosti >= ? And DatumSplatnosti < ?", kDatumu.AddDays(-60), kDatumu.AddDays(-30))
            UckazovaneSaldoTypyCombined = GroupOperator.Combine(GroupOperatorType.Or, UckazovaneSaldoTypyCombined, UckazovaneSaldoTypy_Do30)
        End If
        If lZoznamHranic.Contains("Do 30 dní") Then
            UckazovaneSaldoTypy_Do14 = CriteriaOperator.Parse("DatumSplatnosti >= ? And DatumSplatnosti < ?", kDatumu.AddDays(-30), kDatumu.AddDays(-14))
            UckazovaneSaldoTypyCombined = GroupOperator.Combine(GroupOperatorType.Or, UckazovaneSaldoTypyCombined, UckazovaneSaldoTypy_Do14)
        End If
        If lZoznamHranic.Contains("Do 14 dní") Then
            UckazovaneSaldoTypy_VSplatnosti = CriteriaOperator.Parse("DatumSplatnosti >= ? And DatumSplatnosti < ?", kDatumu.AddDays(-14), kDatumu)
            UckazovaneSaldoTypyCombined = GroupOperator.Combine(GroupOperatorType.Or, UckazovaneSaldoTypyCombined, UckazovaneSaldoTypy_VSplatnosti)
        End If
        If lZoznamHranic.Contains(" V splatnosti") Then
            UckazovaneSaldoTypy_VSplatnosti = CriteriaOperator.Parse("DatumSplatnosti >= ?", kDatumu)
            UckazovaneSaldoTypyCombined = GroupOperator.Combine(GroupOperatorType.Or, UckazovaneSaldoTypyCombined, UckazovaneSaldoTypy_VSplatnosti)
        End If
        ' Settled headers also need a last payment on or after the cutoff day. For example, with
        ' kDatumu = 10th, the test "> 9th" passes a payment dated the 10th.
        query = From x In query
                Where (x.sal.U = "" And x.sal.Uz = "") OrElse
                x.sal.DatumPoslednejUhrady.Date > kDatumu.AddDays(-1)
        ' Keeps only documents dated on or before the cutoff day: "< kDatumu + 1" includes the
        ' whole of kDatumu.
        query = From x In query
                Where x.sal.Datum.Date < kDatumu.AddDays(1)


        ' Sorted by organisation name and materialised with ToList, so the database query runs
        ' once before the loop creates objects in the same unit of work.
        Dim tempVotab = (From a In query
                          Order By a.sal.Organizacia.Nazov
                          Select
                          OrganizaciaNazov = a.sal.Organizacia.Nazov,
                          a.sal.VarSymbol,
                          DruhDokladu = a.sal.Doklad.DruhUctDokladu.Druh,
                          DruhDokladuPolozka = a.pol.DruhDokladu.Druh,
                          a.sal.CisloDokladu,
                          CisloDokladuPolozka = a.pol.CisloDokladu,
                          a.sal.Datum,
                          a.sal.DatumSplatnosti,
                          DatumPoslednejUhrady = a.pol.Datum,
                          a.pol.Predpis,
                          a.pol.CmPredpis,
                          a.pol.Uhrada,
                          a.pol.CmUhrada,
                          a.sal.UhradaBankou,
                          a.sal.CmUhradaBankou,
                          a.pol.Rozdiel,
                          a.sal.HranicaOmesk,
                          a.sal.Doklad
                          ).ToList()

        Dim tempPredpis As Decimal = Nothing
        Dim tempUhrada As Decimal = Nothing

        ' The two running totals are reset for each row, so nothing carries over between rows.
        For Each l In tempVotab
            tempPredpis = 0
            tempUhrada = 0
            vTlacakSaldo = New tTlacakSaldo(uow)
            vTlacakSaldo.KDatumu = kDatumu
            vTlacakSaldo.OrganizaciaNazov = l.OrganizaciaNazov
            ' The label is set only when all chosen types are on one side; for a mix, TypNorritecText
            ' stays unset.
            If ((lZoznamTypov.Contains(eTypNorritec.Pohľadávky)) Or (lZoznamTypov.Contains(eTypNorritec.PredfaktúryPohľadávky))) Then
                If Not lZoznamTypov.Contains(eTypNorritec.Záväzky) And Not lZoznamTypov.Contains(eTypNorritec.PredfaktúryZáväzky) Then vTlacakSaldo.TypNorritecText = "vystavených"
            ElseIf ((lZoznamTypov.Contains(eTypNorritec.Záväzky)) Or (lZoznamTypov.Contains(eTypNorritec.PredfaktúryZáväzky))) Then
                If Not lZoznamTypov.Contains(eTypNorritec.Pohľadávky) And Not lZoznamTypov.Contains(eTypNorritec.PredfaktúryPohľadávky) Then vTlacakSaldo.TypNorritecText = "došlých"
            End If
            vTlacakSaldo.VarSymbol = l.VarSymbol
            ' The item's own document type and number take precedence; the header's are used only
            ' when the item has no type text.
            If String.IsNullOrEmpty(l.DruhDokladuPolozka) Then
                vTlacakSaldo.DruhDokladu = l.DruhDokladu
                vTlacakSaldo.CisloDokladu = l.CisloDokladu
            Else
                vTlacakSaldo.DruhDokladu = l.DruhDokladuPolozka
                vTlacakSaldo.CisloDokladu = l.CisloDokladuPolozka
            End If
            vTlacakSaldo.Datum = l.Datum
            vTlacakSaldo.DatumSplatnosti = l.DatumSplatnosti
            ' Counts days from the cutoff to the due date. With a cutoff on the 10th and a due
            ' date on the 5th, the result is -5, so overdue rows are negative and not-yet-due rows
            ' are positive.
            vTlacakSaldo.DniPoSplatnosti = DateDiff(DateInterval.Day, kDatumu, l.DatumSplatnosti.Date)
            vTlacakSaldo.DatumPoslednejUhrady = l.DatumPoslednejUhrady

            If l.Doklad IsNot Nothing Then
                ' tDokladVE is matched by exact runtime type, but tDokladPE by TypeOf, which also
                ' accepts subclasses. For any other document, or a null one, FormaUhrady stays
                ' unset.
                If (l.Doklad.GetType() Is GetType(tDokladVE)) Then
                    vTlacakSaldo.FormaUhrady = CType(l.Doklad, tDokladVE).FormaUhrady
                ElseIf TypeOf l.Doklad Is tDokladPE Then
                    vTlacakSaldo.FormaUhrady = CType(l.Doklad, tDokladPE).FormaUhrady
                End If
            End If

            ' Each amount is the base plus its Cm counterpart, rounded to two decimals away from
            ' zero. For example, 10.125 becomes 10.13 rather than banker's 10.12.
            tempPredpis = l.Predpis + l.CmPredpis
            vTlacakSaldo.Predpis = Math.Round(tempPredpis, 2, MidpointRounding.AwayFromZero)
            tempUhrada = l.Uhrada + l.CmUhrada
            vTlacakSaldo.Uhrada = Math.Round(tempUhrada, 2, MidpointRounding.AwayFromZero)
            ' Rozdiel is the item's stored value, rounded on its own. It is not recomputed from
            ' the rounded Predpis and Uhrada, so the three can differ by a cent.
            vTlacakSaldo.Rozdiel = Math.Round(l.Rozdiel, 2, MidpointRounding.AwayFromZero)
            vTlacakSaldo.HranicaOmesk = l.HranicaOmesk
            ' The new object belongs to uow. Adding it to the display collection does not commit
            ' it.
            prehladDokladovCollection.Add(vTlacakSaldo)
        Next l


    End Sub

End Class
