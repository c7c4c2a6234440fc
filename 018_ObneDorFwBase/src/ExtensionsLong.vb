Public Module ExtensionsLong

    ''' <summary>
    ''' Prevedie Long na integer - ak je how aby sa implicitne vošlo do integera. Inak vyhodí overflow
    ''' </summary>
    Public Function ToInt(Cislo As Long) As Integer

        ' The range is checked explicitly so the error message carries the value. For example,
        ' 2147483648 throws.
        If Cislo > Int32.MaxValue OrElse Cislo < Int32.MinValue Then
            Throw New OverflowException($"Číslo {Cislo} nie je možné previesť na Integer - číslo presahuje možný rozsah")
        End If

        Return CInt(Cislo)

    End Function

End Module
