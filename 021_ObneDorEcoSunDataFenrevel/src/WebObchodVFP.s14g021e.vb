' s14g021e: clsCenyStav.DajZoznamZakaznikov, the customers OdberateliaCeny (WebObchodVFP.2.vb) prices the card for; no
' part holds it. Written from 044's counterpart (clsCenyStav1.PripravZoznamy): the customers marked for this web shop
' (tOrganizacia.WebObchod and the shop's Oid in WebObchody), each with its Oid, ICO, price level (AkaCena) and customer
' discount (OdberatelskaZlava), as clsOrganizacia holds them. 044 narrows its first list to customers with a discount and
' adds price-list customers; this version prices every shop customer by its own level, so no narrowing is made.
Imports DevExpress.Xpo

Partial Public Class WebObchodVFP

  Partial Public Class clsCenyStav

    Private Function DajZoznamZakaznikov() As List(Of clsOrganizacia)
      Dim webObchodOid As String = WebZaznam.Oid.ToString
      Return (From o In New XPQuery(Of tOrganizacia)(CType(Katalog.Session, Session))
              Where o.WebObchod AndAlso o.WebObchody.Contains(webObchodOid)
              Select New clsOrganizacia With {.Oid = o.Oid, .ICO = o.ICO, .Hladina = o.AkaCena, .Zlava = o.OdberatelskaZlava}).ToList
    End Function

  End Class

End Class

''' <summary>
''' s14g021e: String.IsEqualTo, which WebObchodVFP's order import uses to find an existing address or person by street,
''' city, postal code or surname. No part holds it. Nothing and "" are the same text, as IsEmpty treats them; otherwise the
''' texts must be equal.
''' </summary>
Friend Module ExtensionsStringS14g021e
  <Runtime.CompilerServices.Extension()>
  Friend Function IsEqualTo(pRetazec As String, pIny As String) As Boolean
    Return String.Equals(If(pRetazec, String.Empty), If(pIny, String.Empty))
  End Function
End Module
