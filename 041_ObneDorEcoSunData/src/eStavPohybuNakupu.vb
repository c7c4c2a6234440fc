' Purchase movement state: planned (0), realised (1), or included in the opening state (2).
Imports System.ComponentModel
Public Enum eStavPohybuNakupu
    <Description("Plánovaný")>
    Planovany
    <Description("Realizovaný")>
    Realizovany
    <Description("Zahrnutý v počiatočnom stave")>
    Pociatocny
End Enum
