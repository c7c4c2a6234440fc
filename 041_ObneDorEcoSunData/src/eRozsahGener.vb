' Three range choices: a period, records marked X, or a date range; values 0 to 2.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

Public Enum eRozsahGener
    <Description("Za obdobie")>
    ZaObdobie
    <Description("Označené X")>
    OznacX
    <Description("V rozsahu dátumov")>
    RozsahDatumov
End Enum
