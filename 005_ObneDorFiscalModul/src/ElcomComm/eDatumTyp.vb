' Date kinds used in this namespace; the values count up from zero in declared order.
Namespace ElcomComm
Friend Enum eDatumTyp As Integer
   Aktualny
   ZaciatokObchodnehoDna
   Fiskalizacia
   PoslednaDU
   PoslednyMasterReset
End Enum
End Namespace
