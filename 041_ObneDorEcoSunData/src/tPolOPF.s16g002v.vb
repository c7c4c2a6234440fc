Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>s16g002v: the line price 002's uPanelGridOVPFD.VytvoritPrijemExterny2 uses for a line with nothing ordered.</summary>
Partial Public Class tPolOPF

    Private _CenaBezDphLF As Decimal

    ''' <summary>
    ''' Price without VAT of a line with no ordered quantity (Objednane = 0). For such lines the sale-price
    ''' check of VytvoritPrijemExterny2 averages this price instead of CenaBezDph.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(CenaBezDphLF), "Cena bez DPH LF")>
    Public Property CenaBezDphLF As Decimal
        Get
            Return _CenaBezDphLF
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CenaBezDphLF), _CenaBezDphLF, value)
        End Set
    End Property

End Class
