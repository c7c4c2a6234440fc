' Written from its callers (the SelneRix halves and parts that read uow.AplikaciaDataSelneRix): the
' SelneRix spelling of AplikaciaDataEcoSun (the SelneRix to EcoSun rename left half done).
Partial Public Class UnitOfWorkEcoSun

    Public ReadOnly Property AplikaciaDataSelneRix As AplikaciaDataEcosun
        Get
            Return AplikaciaDataEcoSun
        End Get
    End Property

End Class
