' Written from its one caller (MostikWinMelvavelDll.VolajVolbu, option 3), which is all the first commit has of it:
' the option makes one for the application's window layer and keeps it in a local named "odklikol"; nothing is
' shown or read from it.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Melvavel
Public Class MelvavelFolderOdhlaseni

    ''' <summary>The application's window layer the option was called for.</summary>
    Public ReadOnly Property AplikaciaWin As AplikaciaWin

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        _AplikaciaWin = lAplikaciaWin
    End Sub

End Class
End Namespace
