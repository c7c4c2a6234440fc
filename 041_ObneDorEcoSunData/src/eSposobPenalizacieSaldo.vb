' Basis for penalties: only late payments, only the unpaid remainder, or both; implicit values 0,
' 1, 2.
Imports System.ComponentModel

Public Enum eSposobPenalizacieSaldo
    <Description("Len z úhrad po lehote splatnosti")>
    UhradyPoSplatnosti
    <Description("Len z neuhradenej časti pohľadávky")>
    NeuhradenaCastPohladavky
    <Description("Z úhrad po lehote splatnosti + z neuhradenej časti pohľadávky po úhrade")>
    CelaSuma
End Enum
