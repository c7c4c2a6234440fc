' Reference date for the skonto period: issue date, receipt date, or before due date; values 0 to
' 2.
Imports System.ComponentModel

Public Enum eSkontoDatum
    <Description("Od dátumu vystavenia")>
    OdDatumuVystavenia
    <Description("Od dátumu prijatia")>
    OdDatumuPrijatia
    <Description("Pred dátumom splatnosti")>
    PredDatumomSplatnosti
End Enum
