' Friend class holding two private constants, a version string and its date.
Namespace Emulator
Friend Class FM
    Private Const VerziaFM As String = "1.01.09"
    Private Const VerziaFMDatum As String = "01.07.2026"
End Class
End Namespace
