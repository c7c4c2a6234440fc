' Holds percentage changes and an optional target margin for a what-if calculation, with Over
' rejecting out-of-range input before use.
Imports ObneDor.EcoSun.Data.Fenrevel
Namespace Global.ObneDor.EcoSun.Data.Fenrevel
    Public Class FenrevelAnalytikaScenar

        Public Property ZmenaPredajnejCeny As Decimal
        Public Property ZmenaNakupnejCeny As Decimal
        Public Property ZmenaMnozstva As Decimal
        Public Property ZmenaMnozstvaAbsolutne As Decimal?
        Public Property CielovaMarza As Decimal?

        ''' <summary>
        ''' Checks run in order and stop at the first failure, and ZmenaMnozstvaAbsolutne is never
        ''' checked. A change of exactly -100 passes, while -100.5 throws.
        ''' </summary>
        Public Sub Over()
            If ZmenaPredajnejCeny < -100 OrElse ZmenaNakupnejCeny < -100 OrElse ZmenaMnozstva < -100 Then
                Throw New ArgumentException("Zmena nesmie byť menšia ako -100 %.")
            End If
            ' Nothing skips this check; 0 and 99.99 pass, but 100 throws.
            If CielovaMarza.HasValue AndAlso (CielovaMarza.Value < 0 OrElse CielovaMarza.Value >= 100) Then
                Throw New ArgumentException("Cieľová marža musí byť od 0 do menej ako 100 % tržieb.")
            End If
        End Sub

    End Class

End Namespace
