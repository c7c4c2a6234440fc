' Written from its callers (the SelneRix halves of the data classes, e.g. tKatalog, and parts that read
' doklad.AplikaciaDataSelneRix): the SelneRix spelling of AplikaciaDataEcoSun.
Partial Public Class XpoEcoSun

    Public ReadOnly Property AplikaciaDataSelneRix As AplikaciaDataEcosun
        Get
            Return AplikaciaDataEcoSun
        End Get
    End Property

End Class
