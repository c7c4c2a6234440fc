' Written by the tech group (session 5) from its callers: the SelneRix halves and the parts above 041 read
' Uow.AplikaciaDataSelneRix, the SelneRix spelling of AplikaciaDataEcoSun (PLAN.md: a SelneRix spelling
' points at the EcoSun one).
Partial Public Class UnitOfWorkEcoSun

    Public ReadOnly Property AplikaciaDataSelneRix As AplikaciaDataEcosun
        Get
            Return AplikaciaDataEcoSun
        End Get
    End Property

End Class
