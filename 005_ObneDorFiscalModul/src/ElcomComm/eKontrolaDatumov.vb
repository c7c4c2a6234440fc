' Three outcomes of a date check, numbered from zero in declared order.
Namespace ElcomComm
Public Enum eKontrolaDatumov As Integer
   Ostatne
   JePotrebnaDU
   JePosunutyDatum
End Enum
End Namespace
