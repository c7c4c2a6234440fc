' Starts at 1, so an unset value of zero names no member.
Namespace EcoSun.Win.Pam
Public Enum enumTlacZGridu
    VybrateZaznamy = 1
    NeodoslaneZaznamy = 2
End Enum

End Namespace
