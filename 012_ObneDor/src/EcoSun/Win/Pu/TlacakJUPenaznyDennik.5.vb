' Computes opening cash balances and per-document base amounts for a cash-journal report, and
' keeps two filter choices mutually exclusive. An opening balance is a stored starting balance
' plus receipts minus expenses of documents dated before a cutoff. It is computed for one agenda
' record or for all records sharing a code. The CM flag switches the reads to the fields ending in
' CM.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pu
Partial Public Class TlacakJuPenaznyDennik
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Finds the agenda record by Oid, then reads fields by name so one loop serves both the plain
    ''' and the CM amounts. Documents dated exactly on DatumDo are left out because the comparison
    ''' is strict.
    ''' </summary>
    Private Function DajPocStav(pokladnica As Guid, DatumDo As DateTime, CM As Boolean) As Decimal

        Dim PocetnyStav As Decimal = 0

        Dim suffix As String = If(CM = True, "CM", "")

        PocetnyStav = UnitOfWorkEcoSun.FindObject(Of tAgendaPenaznyDennik)(
             CriteriaOperator.Parse("Oid = ?", pokladnica)).
            GetMemberValue("PocStav" & suffix)


        For Each dok In UnitOfWorkEcoSun.Query(Of tPenaznyDennikDoklad).
            Where(Function(doklad) doklad.AgendaDennik.Oid = pokladnica AndAlso doklad.Datum < DatumDo).ToList

            PocetnyStav += CDec(dok.GetMemberValue("Prijem" & suffix)) - CDec(dok.GetMemberValue("Vydaj" & suffix))

        Next

        DajPocStav = PocetnyStav

    End Function
    ''' <summary>
    ''' Adds the starting balances of every agenda record with this code, since more than one may
    ''' match, and then adds each earlier document. Both currencies are accumulated, and the flag
    ''' only picks which total is returned.
    ''' </summary>
    Private Function DajPocStavAgenda(lagenda As eJUagenda, DatumDo As DateTime, CM As Boolean) As Decimal

        Dim PocetnyStav As Decimal = 0

        Dim PocetnyStavCM As Decimal = 0

        Dim suffix As String = If(CM = True, "CM", "")

        Dim lastPS =
            UnitOfWorkEcoSun.Query(Of tAgendaPenaznyDennik).Where(Function(penAgenda) penAgenda.Kod = lagenda).
            Select(Function(penAgenda) New With {.pocstav = penAgenda.PocStav, .pocstavCM = penAgenda.PocStavCM}).ToList

        For Each docoff In lastPS
            PocetnyStav += docoff.pocstav
            PocetnyStavCM += docoff.pocstavCM
        Next

        For Each dok In UnitOfWorkEcoSun.Query(Of tPenaznyDennikDoklad).
            Where(Function(doklad) doklad.AgendaDennik.Kod = lagenda AndAlso doklad.Datum < DatumDo).ToList

            PocetnyStav += dok.Prijem - dok.Vydaj
            PocetnyStavCM += dok.PrijemCM - dok.VydajCM

        Next

        DajPocStavAgenda = If(CM, PocetnyStavCM, PocetnyStav)

    End Function


    Public Function dajZaklad(p As tPenaznyDennik, prijem As Boolean) As Decimal
        Dim RozList As New List(Of Integer)
        Dim Zaklad As Decimal = 0

        ' Split lines, when present, supply the columns; otherwise the document's own movement
        ' classification does.
        If p.Rozuctovanie IsNot Nothing AndAlso p.Rozuctovanie.Count > 0 Then
            For Each f As tPenaznyDennikRozuctovanie In p.Rozuctovanie
                RozList.Add(CInt(f.PohybClenenie.StlpecPohybu))
            Next
        Else
            RozList.Add(CInt(p.PohybClenenie.StlpecPohybu))
        End If


        ' Duplicates are removed so a column shared by several split lines is added only once.
        RozList = RozList.Distinct.ToList
        For Each stlpec In RozList
            Dim ss As String = "S0" & stlpec.ToString

            ' Receipts count only columns 14, 15, 16, 24, 26 and 27, and expenses count only the
            ' listed expense columns; any other column adds nothing.
            If prijem Then
                If Not (stlpec = 14 Or stlpec = 15 Or stlpec = 16 Or stlpec = 24 Or stlpec = 26 Or stlpec = 27) Then
                    Zaklad += 0
                    Continue For
                End If
            Else
                If Not (stlpec = 18 Or stlpec = 19 Or stlpec = 20 Or stlpec = 21 Or stlpec = 22 Or stlpec = 23 Or stlpec = 28 Or stlpec = 29 Or stlpec = 31 Or stlpec = 32) Then
                    Zaklad += 0
                    Continue For
                End If
            End If

            ' Column 14 reads property S014 by reflection; a missing property or a Nothing value
            ' adds 0.
            Dim x = p.GetType.GetProperty(ss)?.GetValue(p)
            Dim xStlpec As Decimal = If(x IsNot Nothing, CDec(x), 0)
            Zaklad += xStlpec

        Next

        dajZaklad = Zaklad

    End Function

    ''' <summary>
    ''' Checking this option clears and disables the other option and its combo box; unchecking it
    ''' enables them again. The handler for the other option does the same in reverse.
    ''' </summary>
    Private Sub BCheckEditDruhPohybu_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDruhPohybu.CheckedChanged

        If BCheckEditDruhPohybu.Checked = True Then
            BCheckEditStlpecPohybu.Checked = False
            BCheckEditStlpecPohybu.Enabled = False
            BCheckedComboBoxEditStlpecPohybu.Enabled = False
        Else
            BCheckEditStlpecPohybu.Enabled = True
            BCheckedComboBoxEditStlpecPohybu.Enabled = True
        End If

    End Sub

    Private Sub BCheckEditStlpecPohybu_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditStlpecPohybu.CheckedChanged
        If BCheckEditStlpecPohybu.Checked = True Then
            BCheckEditDruhPohybu.Checked = False
            BCheckEditDruhPohybu.Enabled = False
            BCheckedComboBoxEditDruhPohybu.Enabled = False
        Else
            BCheckEditDruhPohybu.Enabled = True
            BCheckedComboBoxEditDruhPohybu.Enabled = True
        End If
    End Sub

End Class
End Namespace
