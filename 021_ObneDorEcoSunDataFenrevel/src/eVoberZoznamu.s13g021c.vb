''' <summary>
''' s13g021c: the period choices of the shop import (ImportVfpShop.DbfImportShopParagony). The values are
''' the codes 002's ImportWinSHOP list (VybereImpObdobieHelper.VyrobZoznamObdobi) passes in ktoreObdobie:
''' 0 the current period, 14 all periods, 15 all up to the current period; 1-12 are the months.
''' </summary>
Public Enum eVoberZoznamu
    TentoMesiac = 0
    Vsetky = 14
    Dnes = 15
End Enum
