Imports ObneDor.Fw.Win

' s17g002pb: the grid-rows choice of the orders report (TlacakStatistika.2 PoShowGroup); DajZvolenyVyberZGridu reads it.
Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakStatistika

    ''' <summary>Offers the grid-rows choice (current/selected rows, marked X, marked V) the report takes its documents from.</summary>
    Private Sub ZapniViditelnostMoznostiVyberuZGriduVlastne()
        SetVisibility(layVyberZGridu, True, True)
        BRadioGroupVyberZGridu.Bind()
    End Sub

End Class
End Namespace
