' Friend class holding two private constants, a version string and its date.
Namespace ElcomEKasa
Friend Class FM
    Private Const VerziaFM As String = "1.05.24"
    Private Const VerziaFMDatum As String = "22.04.2026"
End Class
End Namespace
