' s18f: written from 002's ImportIneXml_IsdocFD, which reports a card's last purchase prices by the names the other data
' version gives them (CenaNakupBezDphNeviazana / CenaNakupSDphNeviazana, the names DajCenuNakupnu reads too): the card's
' own purchase prices, CenaNakupBezDph / CenaNakupSDph.
Partial Public Class tKarta
    <DevExpress.Xpo.NonPersistent>
    Public Property CenaNakupBezDphNeviazana As Decimal
        Get
            Return CenaNakupBezDph
        End Get
        Set(value As Decimal)
            CenaNakupBezDph = value
        End Set
    End Property

    <DevExpress.Xpo.NonPersistent>
    Public Property CenaNakupSDphNeviazana As Decimal
        Get
            Return CenaNakupSDph
        End Get
        Set(value As Decimal)
            CenaNakupSDph = value
        End Set
    End Property
End Class
