' Builds the summary parts of a recapitulation header. Movement rows that share a GroupId are
' merged into one row, a document-item query is narrowed to the selected document types, and
' checked goods-group names are turned into Oids. PE and PI amounts are added into summary objects
' that are found or created in the shared unit of work Uow. Because lookups include objects not
' yet committed, the document-based and movement-based fill methods add into the same summary
' objects when they share Uow and key. Option Compare Text makes the string comparisons here
' case-insensitive.
Option Compare Text

Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.SelneRix.Win.Pu
Imports DevExpress.Data.Filtering
Imports System.Linq
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO.Compression
Imports ObneDor.SelneRix.Data.Pu
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakRekapitulacia
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun



    ''' <summary>
    ''' Groups movement rows by GroupId and keeps the first row of each group as the merged row, so
    ''' that source object is changed in place. Only the amounts assigned below are summed; other
    ''' fields keep the first row's values. Single-row groups are added unchanged, and groups are
    ''' added in the order their GroupId first appears.
    ''' </summary>
    Private Shared Sub ZoskupPodlaGroupId(rekapitulacieHlavicka As tRekapitulaciaHeader, rekapitulaciaPohyb As IEnumerable(Of tRekapitulaciaPohyb))
        Dim groupByGroupId = rekapitulaciaPohyb.GroupBy(Function(x) x.GroupId).ToList()
        For Each item In groupByGroupId
            Dim result = item.First
            If item.Count > 1 Then
                result.Prijem_mj = item.Sum(Function(x) x.Prijem_mj)
                result.PrijemBezDph = item.Sum(Function(x) x.PrijemBezDph)
                result.ObstaravacieNaklady = item.Sum(Function(x) x.ObstaravacieNaklady)
                result.PrijemNaSklad = item.Sum(Function(x) x.PrijemNaSklad)
                result.Vydaj_mj = item.Sum(Function(x) x.Vydaj_mj)
                result.VPriemernejCene = item.Sum(Function(x) x.VPriemernejCene)
                ' This must follow the sums of Vydaj_mj and VPriemernejCene because it divides the
                ' totals. For example, rows with 30 and 50 in average-price value and 2 and 2
                ' issued units give 80 / 4 = 20. A zero issued quantity gives 0 instead of
                ' dividing by zero.
                result.PriemernaCena = If(result.Vydaj_mj = 0, 0, result.VPriemernejCene / result.Vydaj_mj)
                result.VPredajnejCene = item.Sum(Function(x) x.VPredajnejCene)
                result.Trzba = item.Sum(Function(x) x.Trzba)
                result.Marza = item.Sum(Function(x) x.Marza)
            End If

            rekapitulacieHlavicka.rekapitulaciaPohyb.Add(result)
        Next
    End Sub


    ''' <summary>
    ''' ByRef lets the caller's query variable receive the filtered query. If no document types are
    ''' selected, the query is left unfiltered, so all types pass.
    ''' </summary>
    Private Sub FilterPodlaDokladov(ByRef queryPolozky As IQueryable(Of tPolFS))
        Dim listTypov = DajVybraneTypyDokladov()

        If listTypov.Count > 0 Then
            queryPolozky = queryPolozky.Where(Function(x) listTypov.Contains(CType(x.DokladFS.Typ.Oid, Object)))
        End If
    End Sub

    ''' <summary>
    ''' Returns the Oids of the checked goods groups and a flag set when the "no goods group" entry
    ''' is checked. Names with no matching tKartaSkupina are dropped without notice, so the list can
    ''' be shorter than the checked items.
    ''' </summary>
    Private Function DajVybraneTovarSkupiny() As Tuple(Of List(Of Guid), Boolean)
        Dim result = New List(Of Guid)
        Dim BezTovarovejSkupiny As Boolean = False

        For Each item As String In BCheckedComboBoxEditTS.Properties.Items.GetCheckedValues
            ' Under Option Compare Text this match ignores letter case.
            If item = "Bez tovarovej skupiny" Then
                BezTovarovejSkupiny = True
            Else
                ' Each checked name triggers its own lookup by exact Skupina value, and FindObject
                ' returns at most one group.
                Dim result1 = Uow.FindObject(Of tKartaSkupina)(CriteriaOperator.Parse("Skupina = ?", item))
                If result1 IsNot Nothing Then
                    result.Add(result1.Oid)
                End If
            End If
        Next
        Return New Tuple(Of List(Of Guid), Boolean)(result, BezTovarovejSkupiny)
    End Function

    ''' <summary>
    ''' Adds the movement rows whose issue type is PE into PE summaries. TypVydaja is stored in the
    ''' summary's TypPrijmu field and is used as its key.
    ''' </summary>
    Private Sub NaplnSumarPEPrePohyb(ByRef rekapitHlavicka As tRekapitulaciaHeader)
        Dim rekapitulaciaPohybSumar As tRekapitulaciaPohybSumarPE
        Dim nePridaj As Boolean = False
        Dim criteriaUpdateKod As CriteriaOperator

        For Each item In rekapitHlavicka.rekapitulaciaPohyb
            If item.TypVydaja = eTpoh.PE Then

                ' When checked, summaries are keyed by the full movement code; otherwise by the
                ' code name, so different codes with one name share a summary.
                If BCheckEditSumarizovatPoTypoch.Checked Then
                    criteriaUpdateKod = CriteriaOperator.Parse("TypPrijmu = ? And TypPohybuKod = ?", item.TypVydaja, item.TypPohybuKod)
                Else
                    criteriaUpdateKod = CriteriaOperator.Parse("TypPrijmu = ? And TypPohybuKodNazov = ?", item.TypVydaja, item.TypPohybuKodNazov)
                End If

                ' InTransaction also finds summaries created earlier in this unit of work but not
                ' yet saved. A second row with the same key therefore adds to the existing summary
                ' instead of creating a duplicate.
                rekapitulaciaPohybSumar = Uow.FindObject(Of tRekapitulaciaPohybSumarPE)(PersistentCriteriaEvaluationBehavior.InTransaction, criteriaUpdateKod)
                If rekapitulaciaPohybSumar Is Nothing Then
                    rekapitulaciaPohybSumar = New tRekapitulaciaPohybSumarPE(Uow)
                    ' IIf evaluates both branches, so Substring(0, 3) runs even when the checkbox
                    ' is checked. Any TypPohybuKod shorter than three characters throws.
                    ' Unchecked, a code such as ABCDE is stored as ABC.
                    rekapitulaciaPohybSumar.TypPohybuKod = IIf(BCheckEditSumarizovatPoTypoch.Checked, item.TypPohybuKod, item.TypPohybuKod.Substring(0, 3)).ToString()
                    rekapitulaciaPohybSumar.TypPohybuKodNazov = item.TypPohybuKodNazov
                    rekapitulaciaPohybSumar.TypPrijmu = item.TypVydaja
                    rekapitulaciaPohybSumar.HS = item.HsCislo
                    ' The flag marks a newly created summary so that it is added to the header
                    ' collection once; it is reset right after the add.
                    nePridaj = True
                End If

                rekapitulaciaPohybSumar.PrijemBezDph += item.PrijemBezDph
                rekapitulaciaPohybSumar.PrijemDph += item.PrijemDph
                rekapitulaciaPohybSumar.ObstaravacieNaklady += item.ObstaravacieNaklady
                rekapitulaciaPohybSumar.PrijemNaSklad += item.PrijemNaSklad

                If nePridaj Then
                    rekapitHlavicka.rekapitulaciaPohybSumarPE.Add(rekapitulaciaPohybSumar)
                    nePridaj = False
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Mirrors the PE movement method for rows whose issue type is PI, writing into
    ''' tRekapitulaciaPohybSumarPI and the header's PI summary collection.
    ''' </summary>
    Private Sub NaplnSumarPIPrePohyb(ByRef rekapitHlavicka As tRekapitulaciaHeader)
        Dim rekapitulaciaPohybSumar As tRekapitulaciaPohybSumarPI
        Dim nePridaj As Boolean = False
        Dim criteriaUpdateKod As CriteriaOperator

        For Each item In rekapitHlavicka.rekapitulaciaPohyb
            If item.TypVydaja = eTpoh.PI Then

                If BCheckEditSumarizovatPoTypoch.Checked Then
                    criteriaUpdateKod = CriteriaOperator.Parse("TypPrijmu = ? And TypPohybuKod = ?", item.TypVydaja, item.TypPohybuKod)
                Else
                    criteriaUpdateKod = CriteriaOperator.Parse("TypPrijmu = ? And TypPohybuKodNazov = ?", item.TypVydaja, item.TypPohybuKodNazov)
                End If

                rekapitulaciaPohybSumar = Uow.FindObject(Of tRekapitulaciaPohybSumarPI)(PersistentCriteriaEvaluationBehavior.InTransaction, criteriaUpdateKod)
                If rekapitulaciaPohybSumar Is Nothing Then
                    rekapitulaciaPohybSumar = New tRekapitulaciaPohybSumarPI(Uow)
                    ' As in the PE variant, the code must have at least three characters whichever
                    ' branch IIf returns.
                    rekapitulaciaPohybSumar.TypPohybuKod = IIf(BCheckEditSumarizovatPoTypoch.Checked, item.TypPohybuKod, item.TypPohybuKod.Substring(0, 3)).ToString()
                    rekapitulaciaPohybSumar.TypPohybuKodNazov = item.TypPohybuKodNazov
                    rekapitulaciaPohybSumar.TypPrijmu = item.TypVydaja
                    rekapitulaciaPohybSumar.HS = item.HsCislo
                    nePridaj = True
                End If

                rekapitulaciaPohybSumar.PrijemBezDph += item.PrijemBezDph
                rekapitulaciaPohybSumar.PrijemDph += item.PrijemDph
                rekapitulaciaPohybSumar.ObstaravacieNaklady += item.ObstaravacieNaklady
                rekapitulaciaPohybSumar.PrijemNaSklad += item.PrijemNaSklad

                If nePridaj Then
                    rekapitHlavicka.rekapitulaciaPohybSumarPI.Add(rekapitulaciaPohybSumar)
                    nePridaj = False
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Adds the header's PE document rows into PE summaries, keyed and truncated as in the movement
    ''' variant. Rows in this collection whose TypPrijmu is not PE are skipped. Run with the
    ''' movement variant on the same Uow, both add into the same summaries.
    ''' </summary>
    Private Sub NaplnSumarPE(ByRef rekapitHlavicka As tRekapitulaciaHeader)
        Dim rekapitulaciaPohybSumar As tRekapitulaciaPohybSumarPE
        Dim nePridaj As Boolean = False
        Dim criteriaUpdateKod As CriteriaOperator

        For Each item In rekapitHlavicka.rekapitulaciaDokladPE
            If item.TypPrijmu = eTpoh.PE Then

                If BCheckEditSumarizovatPoTypoch.Checked Then
                    criteriaUpdateKod = CriteriaOperator.Parse("TypPrijmu = ? And TypPohybuKod = ?", item.TypPrijmu, item.TypPohybuKod)
                Else
                    criteriaUpdateKod = CriteriaOperator.Parse("TypPrijmu = ? And TypPohybuKodNazov = ?", item.TypPrijmu, item.TypPohybuKodNazov)
                End If

                rekapitulaciaPohybSumar = Uow.FindObject(Of tRekapitulaciaPohybSumarPE)(PersistentCriteriaEvaluationBehavior.InTransaction, criteriaUpdateKod)
                If rekapitulaciaPohybSumar Is Nothing Then
                    ' The HS value comes from the document row's HS rather than a movement row's
                    ' HsCislo, and only a newly created summary takes it.
                    rekapitulaciaPohybSumar = New tRekapitulaciaPohybSumarPE(Uow)
                    rekapitulaciaPohybSumar.TypPohybuKod = IIf(BCheckEditSumarizovatPoTypoch.Checked, item.TypPohybuKod, item.TypPohybuKod.Substring(0, 3)).ToString()
                    rekapitulaciaPohybSumar.TypPohybuKodNazov = item.TypPohybuKodNazov
                    rekapitulaciaPohybSumar.TypPrijmu = item.TypPrijmu
                    rekapitulaciaPohybSumar.HS = item.HS
                    nePridaj = True
                End If

                rekapitulaciaPohybSumar.PrijemBezDph += item.PrijemBezDph
                rekapitulaciaPohybSumar.PrijemDph += item.PrijemDph
                rekapitulaciaPohybSumar.ObstaravacieNaklady += item.ObstaravacieNaklady
                rekapitulaciaPohybSumar.PrijemNaSklad += item.PrijemNaSklad

                If nePridaj Then
                    rekapitHlavicka.rekapitulaciaPohybSumarPE.Add(rekapitulaciaPohybSumar)
                    nePridaj = False
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirrors NaplnSumarPE for the header's PI document rows, writing into PI summaries. It shares
    ''' the same find-or-create and add-once steps, and the same three-character rule for
    ''' TypPohybuKod.
    ''' </summary>
    Private Sub NaplnSumarPI(ByRef rekapitHlavicka As tRekapitulaciaHeader)
        Dim rekapitulaciaPohybSumar As tRekapitulaciaPohybSumarPI
        Dim nePridaj As Boolean = False
        Dim criteriaUpdateKod As CriteriaOperator

        For Each item In rekapitHlavicka.rekapitulaciaDokladPI
            If item.TypPrijmu = eTpoh.PI Then

                If BCheckEditSumarizovatPoTypoch.Checked Then
                    criteriaUpdateKod = CriteriaOperator.Parse("TypPrijmu = ? And TypPohybuKod = ?", item.TypPrijmu, item.TypPohybuKod)
                Else
                    criteriaUpdateKod = CriteriaOperator.Parse("TypPrijmu = ? And TypPohybuKodNazov = ?", item.TypPrijmu, item.TypPohybuKodNazov)
                End If

                rekapitulaciaPohybSumar = Uow.FindObject(Of tRekapitulaciaPohybSumarPI)(PersistentCriteriaEvaluationBehavior.InTransaction, criteriaUpdateKod)
                If rekapitulaciaPohybSumar Is Nothing Then
                    rekapitulaciaPohybSumar = New tRekapitulaciaPohybSumarPI(Uow)
                    rekapitulaciaPohybSumar.TypPohybuKod = IIf(BCheckEditSumarizovatPoTypoch.Checked, item.TypPohybuKod, item.TypPohybuKod.Substring(0, 3)).ToString()
                    rekapitulaciaPohybSumar.TypPohybuKodNazov = item.TypPohybuKodNazov
                    rekapitulaciaPohybSumar.TypPrijmu = item.TypPrijmu
                    rekapitulaciaPohybSumar.HS = item.HS
                    nePridaj = True
                End If

                rekapitulaciaPohybSumar.PrijemBezDph += item.PrijemBezDph
                rekapitulaciaPohybSumar.PrijemDph += item.PrijemDph
                rekapitulaciaPohybSumar.ObstaravacieNaklady += item.ObstaravacieNaklady
                rekapitulaciaPohybSumar.PrijemNaSklad += item.PrijemNaSklad

                ' Without this guard, a summary found again for a later row would be added to the
                ' header collection a second time.
                If nePridaj Then
                    rekapitHlavicka.rekapitulaciaPohybSumarPI.Add(rekapitulaciaPohybSumar)
                    nePridaj = False
                End If
            End If
        Next

    End Sub

End Class
End Namespace
