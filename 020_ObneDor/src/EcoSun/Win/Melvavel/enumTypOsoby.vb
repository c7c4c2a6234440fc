' Enumerates person roles as integer values starting at 0.
Namespace EcoSun.Win.Melvavel
Public Enum enumTypOsoby
    Osoba
    Svedok
    Manzel
    ''' <summary>
    ''' Manzelka equals Manzel (both 2), so the two share a value and Otec continues at 3.
    ''' </summary>
    Manzelka = 2
    Otec
    Matka
    KrsnyRodic
End Enum
End Namespace
