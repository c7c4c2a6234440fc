' Declares three integer-valued tiers, Mini through Premium, numbered 0 to 2.
Namespace System

    Public Enum enumLicenciaOld As Integer
        Mini = 0
        Standard = 1
        Premium = 2
    End Enum

End Namespace
