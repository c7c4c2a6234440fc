' Regular (0) or corrective (1) statement; Riadny is the default value.
Namespace EcoSun.Data.Pam
Public Enum eDruhPrehladu
    Riadny = 0
    Opravný = 1
End Enum
End Namespace
