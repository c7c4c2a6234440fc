Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>s16g002v: the order's sale price, which 002's uPanelGridOVPFD.VytvoritPrijemExterny2 checks.</summary>
Partial Public Class tDokladOVPFD

    Private _Uhrada As Decimal

    ''' <summary>
    ''' Sale price of the order, entered by the user. VytvoritPrijemExterny2 compares it with the average
    ''' line price plus the partner's percentage and lists the orders where it differs.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tDokladOVPFD), "EcoSunDataRes", NameOf(Uhrada), "Úhrada")>
    Public Property Uhrada As Decimal
        Get
            Return _Uhrada
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Uhrada), _Uhrada, value)
        End Set
    End Property

End Class
