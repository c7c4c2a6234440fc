Namespace EcoSun.Win.Pam
''' <summary>
''' Values start at 1, so an unset 0 matches no member.
''' </summary>
Public Enum eDruhHlasenia
    hlasenie = 1
    opravné = 2
    dodatočné = 3
End Enum

End Namespace
