' Recomputes stock data on a background thread: card balances from average prices, and
' serial-number sums, each for a list of GUIDs. Both are Async Sub, so callers cannot await
' completion.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

Partial Public MustInherit Class tDokladFS
    Inherits tDoklad

    ''' <summary>Prepocita zostatky na kartach podla priemernych cien</summary>
    Private Async Sub PrepocitajKarty(ZoznamKatOid As List(Of Guid))
        ' An empty list returns before any calculator is created.
        If ZoznamKatOid.Count = 0 Then Return

        Dim Pocitadlo As New PrepoctyOasis(Uow.AplikaciaDataEcoSun)

        'Asynchrone
        Await Task.Run(Sub() Pocitadlo.PrepocetStavovPriemCenyVsetky2b(False, True, ZoznamKatOid, False))
    End Sub

    ''' <summary>Prepocita sumy vyr. cisel</summary>
    Private Async Sub PrepocitajVyrobneCisla(pZoznamOid As List(Of Guid))
        If pZoznamOid.Count = 0 Then Return

        ' A new calculator is built on each call, over the unit of work's AplikaciaDataEcoSun.
        Dim Pocitadlo As New PrepoctyOasis(Uow.AplikaciaDataEcoSun)

        'Asynchrone
        Await Task.Run(Sub() Pocitadlo.VyrobneCislaSumar(pZoznamOid))
    End Sub

End Class
