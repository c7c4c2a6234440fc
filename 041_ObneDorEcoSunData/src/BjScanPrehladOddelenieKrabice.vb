''' <summary>
''' Builds the current working day's box scan overview for one department. It loads the department's
''' scans and turns them into box rows with corrections. It then groups the rows by StrojOid, and
''' each group's rows are followed by a machine summary row labelled with the first row's Mch. A
''' final department summary row over all rows closes the list.
''' </summary>
Public Class BjScanPrehladOddelenieKrabice
    Private ReadOnly Oddelenie As tStupenPravo
    Public Sub New(pOddelenie As tStupenPravo)
        Oddelenie = pOddelenie
    End Sub
    Public Function VratVysledok() As List(Of BjKrabiceRiadok)
        Dim aScanyUtvaru As List(Of tBjScan) = tBjScan.VratSkenyZaPracovnyDenOddelenie(tBjScan.AktualnyPracovnyDen, Oddelenie)
        Dim aKrabiceRiadky As List(Of BjKrabiceRiadok) = BjKrabiceSkenovanie.VratRiadkySKorekciami(aScanyUtvaru, True, False, False)
        Dim lReturn As New List(Of BjKrabiceRiadok)
        For Each gr In aKrabiceRiadky.GroupBy(Function(x) x.StrojOid)
            lReturn.AddRange(gr)
            lReturn.Add(BjKrabiceSkenovanie.Sumar(gr, BjKrabiceTypRiadku.Stroj, gr.First.Mch))
        Next
        lReturn.Add(BjKrabiceSkenovanie.Sumar(aKrabiceRiadky, BjKrabiceTypRiadku.Oddelenie, Oddelenie.Nazov))
        Return lReturn
    End Function
End Class
