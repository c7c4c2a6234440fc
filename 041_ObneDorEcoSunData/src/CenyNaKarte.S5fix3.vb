' Written from its caller (tPol.7.vb DajEvmeviaUpravu): fills the card's price parameters for the
' given organisation (the document's), so that the organisation's price lists and discounts apply.
Partial Public Class CenyNaKarte

    Public Sub NastavData(organizacia As tOrganizacia)
        OidOrganizacie = If(organizacia Is Nothing, Guid.Empty, organizacia.Oid)
    End Sub

End Class
