' Holds a tPamPracovnyPomer with its tPamPlatovaKategoria, an enumPohlavie value and four decimals
' for base and gross pay and hours; unlike tPamAnalyzaPracPomer it is a plain structure that XPO
' does not persist.
Imports ObneDor.Fw.Data

Public Structure PpAnalyza
    Public Property PracPomer As tPamPracovnyPomer
    Public Property PlatovaKategoria As tPamPlatovaKategoria
    Public Property ZakladnaOdmena As Decimal
    Public Property ZakladnaHodiny As Decimal
    Public Property HrubaOdmena As Decimal
    Public Property HrubaHodiny As Decimal
    Public Property Pohlavie As enumPohlavie
End Structure
