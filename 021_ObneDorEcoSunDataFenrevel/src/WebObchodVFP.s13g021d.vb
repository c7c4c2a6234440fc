' s13g021d: the customer price entry OdberateliaCeny (WebObchodVFP.2.vb) fills: one customer's Oid, ICO and card price
' with and without VAT. No part holds this nested class; 044's clsCenyStav1/2.clsOdberatelCena have the same shape (044
' references 021, so 021 cannot use them). Only the members called are written.
Partial Public Class WebObchodVFP

  Partial Public Class clsCenyStav

    Public Class clsOdberatelCena
      Public Oid As Guid
      Public ICO As String
      Public CenaDPH As Decimal
      Public CenaBezDPH As Decimal
    End Class

  End Class

End Class
