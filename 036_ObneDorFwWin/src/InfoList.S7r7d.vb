' r7d: InfoList.ShowWindow, which 014/002/003 callers use (e.g. 014_ObneDorEcoSunWin/src/FromGenerovaniePenalizacnychFA.vb)
' to show the list while a job adds rows to it.
Partial Public Class InfoList
    ''' <summary>Shows the list's window without waiting for it to close; rows added later appear in it.</summary>
    Public Sub ShowWindow()
        Okno.Show()
    End Sub
End Class
