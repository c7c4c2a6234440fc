''' <summary>
''' The values are implicit: Žiadny = 0 is the default, Úhrada = 1 and Predpis = 2.
''' </summary>
Public Enum eSaldoPolTyp
    Žiadny
    Úhrada
    <System.ComponentModel.Browsable(False)> Uhrada = Úhrada ' s18f: 002 ImportIneXstationWelvaTor (other version's name)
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
    ' s16g002t: the other version's item kinds 002's offset windows leave out of their "all items offset" checks
    <System.ComponentModel.Browsable(False)> Operacny_konecny_KU_alebo_konecny = 9
    <System.ComponentModel.Browsable(False)> Dobropis_do_vyrovnania = 10
End Enum
