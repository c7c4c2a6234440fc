' Holds the FM version string and its date as private constants.
Namespace NineDigit
Friend Class FM
    Private Const VerziaFM As String = "1.00.001"
    Private Const VerziaFMDatum As String = "23.04.2019"
End Class
End Namespace
