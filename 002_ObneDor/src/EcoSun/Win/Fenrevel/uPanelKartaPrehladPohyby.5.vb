' Fills the panel's summary table from one card record, as an opening row plus one row per month,
' and frees the table helper, table and unit of work when the control is disposed.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelKartaPrehladPohyby
    Inherits ObneDor.Fw.Win.uPanelEmpty

    Private Sub NastavTabulkuPreSumareVyber(lQuery As IQueryable(Of tKarta))
        _dataTableHelper.RemoveAllRows()

        Dim karta As tKarta
        ' Only the first card the query yields is used; an empty query falls back to a new card
        ' created in Uow, so the rows still appear.
        If lQuery.ToList.Count > 0 Then
            karta = lQuery.ToList(0)
        Else
            karta = New tKarta(Uow)
        End If

        ' Month 0 carries only the opening balance Stav00, with zero prices and quantities.
        _dataTableHelper.AddRow({0, karta.Stav00, 0, 0})
        Dim mesiac As Integer = 1
        Do While mesiac <= 12
            Dim strMesiac As String = mesiac.ToString("D2")
            ' Members are read by built name, so month 3 sums PE03, PI03 and PIOP03; each value
            ' must convert to Decimal.
            Dim ceny As Decimal = CDec(karta.GetMemberValue("PE" & strMesiac)) + CDec(karta.GetMemberValue("PI" & strMesiac)) + CDec(karta.GetMemberValue("PIOP" & strMesiac))
            Dim mnozstvo As Decimal = CDec(karta.GetMemberValue("VE" & strMesiac)) + CDec(karta.GetMemberValue("VI" & strMesiac))
            Dim zostatok As Decimal = CDec(karta.GetMemberValue("Stav" & strMesiac))
            _dataTableHelper.AddRow({mesiac, ceny, mnozstvo, zostatok})
            mesiac += 1
        Loop
    End Sub

#Region " Disposable Support "

    Private Sub uPanelKartaPrehladPohyby_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If _dataTableHelper IsNot Nothing Then _dataTableHelper.Dispose()
        If _dataTable IsNot Nothing Then _dataTable.Dispose()
        If Uow IsNot Nothing Then Uow.Dispose()
    End Sub

#End Region

    Private Sub BSimpleButtonPriemCeny_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPriemCeny.Click
        PrintComponenet(Me.BLayoutControl1, $"Prehľad pohybov na karte {Karta.Katalog.CisloNazov}", True)
    End Sub
End Class
End Namespace
