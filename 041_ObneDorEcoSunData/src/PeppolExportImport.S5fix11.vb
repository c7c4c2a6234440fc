Option Strict On
' Written from its caller (PeppolExportImport.9, BT-31/BT-48): a line is a foreign-currency line when its
' document carries a foreign currency (tPol.CudziaMena, the same test the line's Cm* amounts use).

Partial Friend NotInheritable Class PeppolExportImport

  Private Shared Function JeCudzomennaPolozka(ByVal pol As tPol) As Boolean
    Return pol.CudziaMena()
  End Function

End Class
