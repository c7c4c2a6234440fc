' Walks each accounting year loaded through one unit of work and, for each year, calls the
' cash-register step and then the bank step, and both steps load their records through that same
' unit of work.
Imports ObneDor.Fw.Data

Public Class RocneFunkcie

    Public Shared Sub GenerujRocneZaznamy(lAplikaciaData As AplikaciaData)
        ' The Using block disposes this unit of work after the last year, and this method commits
        ' no changes.
        Using uow As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim urky As New XPCollectionSun(Of tUctovnyRok)(uow)
            For Each uc In urky
                GenerujPrePokladne(uow, uc)
                GenerujPreBanku(uow, uc)
            Next
        End Using
    End Sub

    Private Shared Sub GenerujPrePokladne(uow As UnitOfWorkEcoSun, UctovnyRok As tUctovnyRok)
        Dim mpens As New XPCollectionSun(Of tPokladna)(uow)
        For Each m In mpens
        Next
    End Sub

    Private Shared Sub GenerujPreBanku(uow As UnitOfWorkEcoSun, UctovnyRok As tUctovnyRok)
        Dim mpens As New XPCollectionSun(Of tBanka)(uow)
        For Each m In mpens
        Next
    End Sub

End Class
