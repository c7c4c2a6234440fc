' Written from its callers (tNastaveniaPuGlobalValidator checks both are from 0 to 1; 014's parPuDPH/
' parJuDPH edit them with the year): the VAT deduction coefficients of the year, the interim one
' (priebežný) and the year-end one (koncoročný), kept as KoeficientUseknutNaStotiny beside them is.
Partial Public Class tNastaveniaPuGlobal

    Private _koeficientPriebezny As Decimal
    Public Property KoeficientPriebezny As Decimal
        Get
            Return _koeficientPriebezny
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(KoeficientPriebezny), _koeficientPriebezny, value)
        End Set
    End Property

    Private _koeficientKoncorocny As Decimal
    Public Property KoeficientKoncorocny As Decimal
        Get
            Return _koeficientKoncorocny
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(KoeficientKoncorocny), _koeficientKoncorocny, value)
        End Set
    End Property

End Class
