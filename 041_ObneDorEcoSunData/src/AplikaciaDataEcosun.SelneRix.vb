' Written from its callers (the SelneRix halves and parts that read ade.SpolocneAppDataSelneRix): the
' SelneRix spelling of SpolocneAppDataEcoSun.
Partial Public Class AplikaciaDataEcosun

    Public ReadOnly Property SpolocneAppDataSelneRix As SpolocneAppDataEcoSun
        Get
            Return SpolocneAppDataEcoSun
        End Get
    End Property

End Class
