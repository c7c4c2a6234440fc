''' <summary>Helpers of the shell's tests (start, log-in, locks, environments).</summary>
Partial Public NotInheritable Class ShellProstredie

    ''' <summary>
    ''' Logs the default user in as AplikaciaWin.Start does, and brings the user's settings table into the
    ''' schema as the start's data conversion does (the forms' layout controls read the settings).
    ''' </summary>
    Public Sub PrihlasSNastaveniamiUzivatela()
        Assert.True(AppWin.PrihlasenieUzivatela(AppWin, True))
        ' As ResetDatalayer does when the data need a conversion: a layer that may create missing tables.
        AppData.NastavDefaultDataLayerSun(AppData.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
        Using uow As New UnitOfWorkSun(AppData)
            uow.UpdateSchema(GetType(tNastaveniaUzivatel))
        End Using
    End Sub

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

Public Module ShellDialogyShell
    ''' <summary>
    ''' As KedSaOtvori, but answers only once the form is shown in full, as a user sees it (a framework
    ''' form has run its Shown handler: Loaded). Mono raises Shown from inside Show, where timer ticks
    ''' may already run.
    ''' </summary>
    Public Function KedSaUkaze(Of T As Form)(odpoved As Action(Of T)) As Timer
        Dim sledovac As New Timer With {.Interval = 150}
        Dim hotovo As Boolean = False
        Dim videny As Form = Nothing
        AddHandler sledovac.Tick,
            Sub()
                If hotovo Then Return
                Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible AndAlso (TypeOf x IsNot bXtraForm OrElse DirectCast(CObj(x), bXtraForm).Loaded))
                ' Any other form is answered a tick after it was first seen shown.
                If f IsNot Nothing AndAlso TypeOf f IsNot bXtraForm AndAlso f IsNot videny Then
                    videny = f
                    Return
                End If
                If f Is Nothing Then Return
                hotovo = True
                sledovac.Stop()
                odpoved(f)
            End Sub
        sledovac.Start()
        Return sledovac
    End Function
End Module
