' s18a: written from InitControls, which marks each step of binding the window with logger.logLine("<step>") and ends
' with logger.logComputerTime(): a step timer. Each line is written to the debug trace with the milliseconds since the
' previous step; logComputerTime writes the whole time the computer took since the window's timer started.
Namespace EcoSun.Win.Fenrevel
    Partial Public Class EditUkolovyListokNortevik
        Private ReadOnly logger As New CasovacKrokov(NameOf(EditUkolovyListokNortevik))

        Private NotInheritable Class CasovacKrokov
            Private ReadOnly _nazov As String
            Private ReadOnly _celkovo As Stopwatch = Stopwatch.StartNew()
            Private _posledny As Long

            Public Sub New(nazov As String)
                _nazov = nazov
            End Sub

            Public Sub logLine(text As String)
                Dim teraz As Long = _celkovo.ElapsedMilliseconds
                Debug.WriteLine(String.Format("{0}: {1} ({2} ms)", _nazov, text, teraz - _posledny))
                _posledny = teraz
            End Sub

            Public Sub logComputerTime()
                Debug.WriteLine(String.Format("{0}: {1} ms", _nazov, _celkovo.ElapsedMilliseconds))
            End Sub
        End Class
    End Class
End Namespace
