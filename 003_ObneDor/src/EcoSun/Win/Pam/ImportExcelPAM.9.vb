' Finds the payroll item definition in force for the current application period, querying either
' the shared source or a given unit of work.
Imports DevExpress.Spreadsheet
Imports DevExpress.Spreadsheet.Validation
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Columns

Namespace EcoSun.Win.Pam
Partial Friend Class ImportExcelPAM
    Inherits ImportExcel

    Public Function VytvorAktualnuDefiniciuMzdovejPolozky(ByVal in_Kod As String, ByVal in_Uow As UnitOfWorkEcoSun) As tDefiniciaMzdovaPolozka
        Dim mDefMzdPol As IEnumerable(Of Object) = Nothing
        ' Period start is day 1 of month Obdobie in the application year, so period 3 gives the
        ' first day of month 3; values outside 1 to 12 throw.
        Dim mDatPlatnostOd As Date = New Date(((oAplikaciaData.ROT.AppRok.Rok).ToInteger), oAplikaciaData.ROT.Obdobie, 1)

        ' Both branches keep one filter: same code, validity start not after the period start,
        ' newest first.
        If IsNothing(in_Uow) Then
            mDefMzdPol = From a In dc_DefiniciaMzdovaPolozka
                         Where a.Kod = in_Kod AndAlso a.PlatnostOd <= mDatPlatnostOd
                         Order By a.PlatnostOd Descending Take 1
        Else
            Dim dcDefMzdPol As New XPQuery(Of tDefiniciaMzdovaPolozka)(in_Uow)
            mDefMzdPol = From a In dcDefMzdPol
                         Where a.Kod = in_Kod AndAlso a.PlatnostOd <= mDatPlatnostOd
                         Order By a.PlatnostOd Descending Take 1
        End If

        ' Returns Nothing when no definition with this code starts on or before the period start.
        If (mDefMzdPol.Count > 0) Then
            Return CType(mDefMzdPol(0), tDefiniciaMzdovaPolozka)
        Else
            Return Nothing
        End If

    End Function

End Class
End Namespace
