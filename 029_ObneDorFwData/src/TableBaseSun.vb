''' <summary>
''' Names shared by the program's tables: the key field, and which default column set of a table is meant
''' (the basic one, or the extended one with the related tables' columns).
''' </summary>
Public Class TableBaseSun
    Public Const FN_Oid As String = "Oid"

    Public Enum enumDefaultStlpceVztah
        Zakladne = 0
        Rozsirene = 1
    End Enum
End Class
