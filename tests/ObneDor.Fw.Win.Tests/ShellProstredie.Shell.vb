''' <summary>Helpers of the shell's tests (start, log-in, locks, environments).</summary>
Partial Public NotInheritable Class ShellProstredie

    ''' <summary>
    ''' Starts the logged-in user's heartbeat as AplikaciaWin.Start does after the log-in (the test's
    ''' start sets NoTimers), and waits for its first row: locks count only for users alive by it.
    ''' </summary>
    Public Function SpustiSrdce() As HeartBeat
        Dim srdce As New HeartBeat(AppData)
        srdce.Start()
        Dim koniec = Now.AddSeconds(20)
        Do
            Using uow As New UnitOfWorkSun(AppData)
                If uow.FindObject(Of tHeartBeat)(CriteriaOperator.Parse("UzivatelOid = ?", AppData.AktualnyUzivatel.Oid)) IsNot Nothing Then Return srdce
            End Using
            Threading.Thread.Sleep(100)
        Loop While Now < koniec
        Throw New TimeoutException("the heartbeat wrote no row")
    End Function
End Class
