' Holds the FM version string and its date as private constants.
Namespace ElcomEKasa
Friend Class FM
    Private Const VerziaFM As String = "1.03.019"
    Private Const VerziaFMDatum As String = "10.08.2022"
End Class
End Namespace
