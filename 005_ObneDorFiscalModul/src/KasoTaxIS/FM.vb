' Holds the FM version string and its date as private constants.
Namespace KasoTaxIS
Friend Class FM
    Private Const VerziaFM As String = "1.12.55"
    Private Const VerziaFMDatum As String = "10.08.2022"
End Class
End Namespace
