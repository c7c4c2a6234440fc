' Holds this module's FM version string and version date as private constants.
Namespace BowaComm
Friend Class FM
    Private Const VerziaFM As String = "1.01.030"
    Private Const VerziaFMDatum As String = "28.04.2020"
End Class
End Namespace
