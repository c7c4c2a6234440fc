' Declares the licence kinds and the role numbers, where Vlastny is 0 and the named roles run from
' 1 to 5.
Namespace BelreZo.ObneDor.System
    
    Public Enum enumLicencia
        Demo
        Standard
    End Enum

    Public Enum eRola
        Administrator = 1
        Redaktor = 2
        Editor = 3
        Dopisovatel = 4
        Host = 5
        Vlastny = 0
    End Enum

End Namespace
