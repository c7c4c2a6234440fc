''' <summary>
''' The values are implicit: Žiadny = 0 is the default, Úhrada = 1 and Predpis = 2.
''' </summary>
Public Enum eSaldoPolTyp
    Žiadny
    Úhrada
    Predpis
    ' Names another version of the program uses (014 r5f callers).
    ZapisZoNorritec = 3
    ' r5e: when a pre-posting writes to the ledger (ZapisDoNorritec): always, never, offset
    Vzdy = 6
    Nikdy = 4
    Zapocitat = 5
    ' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
    Uctovny = 7
    Dane = 8
End Enum
