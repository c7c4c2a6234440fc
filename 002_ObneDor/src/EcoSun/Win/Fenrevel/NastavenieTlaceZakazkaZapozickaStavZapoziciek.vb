' Holds one print setting, VyberZGridu, which the constructor presets to
' eAkeZaznamyGridu.RadioVybranyAleboOznaceny.
Option Explicit On
Option Strict On
Option Infer Off

Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class NastavenieTlaceZakazkaZapozickaStavZapoziciek

    Public Sub New()
        VyberZGridu = eAkeZaznamyGridu.RadioVybranyAleboOznaceny
    End Sub

    Public Property VyberZGridu() As eAkeZaznamyGridu

End Class
End Namespace
