' Written by the tech group (session 5) from its callers: the SelneRix halves and the parts above 041 read
' AplikaciaData.SpolocneAppDataSelneRix, the SelneRix spelling of SpolocneAppDataEcoSun.
Partial Public Class AplikaciaDataEcosun

    Public ReadOnly Property SpolocneAppDataSelneRix As SpolocneAppDataEcoSun
        Get
            Return SpolocneAppDataEcoSun
        End Get
    End Property

End Class
