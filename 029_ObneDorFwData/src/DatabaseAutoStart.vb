''' <summary>
''' Automatic login to a data environment named at start-up (command line): the environment's
''' database name and description, the user's login and password, and whether the login is
''' remembered as the last logged-in environment. SpravaDatovehoProstredia reads it in AutoStart.
''' </summary>
Public Class DatabaseAutoStart
    Implements IDisposable

    Public DatabaseNameStart As String
    Public PopisNameStart As String
    Public IdUzivatela As String
    Public IdHeslo As String
    Public UlozPrihlaseneDP As Boolean
    ''' <summary> True: an environment that does not exist is not created. </summary>
    Public NevytvaraDatabazuAkNieJe As Boolean

    Public Sub New(ByVal lDatabaseName As String, ByVal lPopisName As String, ByVal lIdUzivatela As String, ByVal lIdHeslo As String, Optional ByVal lUlozPrihlaseneDP As Boolean = False)
        DatabaseNameStart = lDatabaseName
        PopisNameStart = lPopisName
        IdUzivatela = If(lIdUzivatela, String.Empty)
        IdHeslo = If(lIdHeslo, String.Empty)
        UlozPrihlaseneDP = lUlozPrihlaseneDP
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IdHeslo = Nothing
    End Sub
End Class
