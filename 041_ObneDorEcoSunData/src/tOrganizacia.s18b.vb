' s18b: written from its caller (002 GridPelvinoVE: tOrganizacia.xICO): the name of the ICO property its criteria
' filter by, as a constant. No version of this class holds it.

Partial Public Class tOrganizacia
    Public Const xICO As String = "ICO"
End Class
