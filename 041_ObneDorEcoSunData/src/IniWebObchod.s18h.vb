' s18h: written from its caller (002 uPanelGridWebObchod.SuborINI, which fills and saves the web-shop INI file in a Using
' block): the INI settings hold no open file or other resource between Uloz and Nacitaj, so there is nothing to release.
Partial Public Class IniWebObchod
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        GC.SuppressFinalize(Me)
    End Sub

End Class
