' Bit flags for a record's state towards an API; each value is a power of two so states combine,
' e.g. DataZmenene Or DataSynchronizovane gives 10.
Imports System.ComponentModel

<Flags>
Public Enum eStavOdoslatDoAPI
    <Description("Nešpecifikované")>
    Ziadny = 0
    <Description("Data vytvorené")>
    DataVytvorene = 1
    <Description("Data zmenené")>
    DataZmenene = 2
    <Description("Data vymazané")>
    DataVymazane = 4
    <Description("Data synchronizované")>
    DataSynchronizovane = 8
    <Description("Chyba pri synchronizácii dát")>
    ChybaPriSynchronizaciiDat = 16
    <Description("Zmenene pri synchronizácii")>
    ZmenenePriSynchronizacii = 32
End Enum
