' Declares class FM, whose only members are two private string constants for its version.
Option Strict On

Imports ObneDor.FiscalModul.ElcomEKasa
Namespace Global.ObneDor.FiscalModul.Emulator

    Class FM

        Const VerziaFM As String = "1.00.01"
        Const VerziaFMDatum As String = "06.03.2023"

    End Class

End Namespace
