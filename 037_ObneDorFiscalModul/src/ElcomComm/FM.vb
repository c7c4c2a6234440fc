' Each of five namespaces declares its own class named FM that holds only a private version string
' constant and a version date constant. The classes share a name but are separate types, so a bare
' FM resolves by namespace.
Namespace ElcomComm
Class FM
    Private Const VerziaFM = "1.01.031"
    Private Const VerziaFMDatum = "28.04.2020"

End Class
End Namespace

Namespace BowaComm
Class FM
    Private Const VerziaFM = "1.01.030"
    Private Const VerziaFMDatum = "28.04.2020"

End Class
End Namespace

Namespace NineDigit
Class FM
    Private Const VerziaFM = "1.00.001"
    Private Const VerziaFMDatum = "23.04.2019"

End Class
End Namespace

Namespace ElcomEKasa
Class FM
    Private Const VerziaFM = "1.03.019"
    Private Const VerziaFMDatum = "10.08.2022"

End Class
End Namespace

Namespace KasoTaxIS
Class FM
    Private Const VerziaFM = "1.12.55"
    Private Const VerziaFMDatum = "10.08.2022"

End Class
End Namespace
